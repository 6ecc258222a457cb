/*
 * Exposes the axis scale break's dependency properties to typed styles and triggers.
 * ScaleBreakStyle pairs each typed value wrapper with a MarkupExtension _Source wrapper that goes
 * through GetSource_ and SetSource on the same property. ScaleBreakTriggerExtension carries only
 * the value wrappers, each calling GetValue or SetValue with the ScaleBreak property and type.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;

	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Reports ScaleBreak as its target type, so the Edge and Visible properties are resolved
	/// against that element.
	/// </summary>
	public class ScaleBreakStyle : ChartElementStyle {
		protected override Type GetTargetType() { return typeof(ScaleBreak); }

		#region Dependency Properties

		#region Edge1
		[DXTypedStyleDescription(typeof(ScaleBreak), "Edge1")]
		[System.ComponentModel.Category("Behavior")]
		public object Edge1 {
			get { return GetValue<object>(ScaleBreak.Edge1Property, typeof(ScaleBreak)); }
			set { SetValue(ScaleBreak.Edge1Property, value); }
		}
		[DXTypedStyleDescription(typeof(ScaleBreak), "Edge1")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension Edge1_Source {
			get { return GetSource_(ScaleBreak.Edge1Property); }
			set { SetSource(ScaleBreak.Edge1Property, value); }
		}
		#endregion
		#region Edge2
		[DXTypedStyleDescription(typeof(ScaleBreak), "Edge2")]
		[System.ComponentModel.Category("Behavior")]
		public object Edge2 {
			get { return GetValue<object>(ScaleBreak.Edge2Property, typeof(ScaleBreak)); }
			set { SetValue(ScaleBreak.Edge2Property, value); }
		}
		[DXTypedStyleDescription(typeof(ScaleBreak), "Edge2")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension Edge2_Source {
			get { return GetSource_(ScaleBreak.Edge2Property); }
			set { SetSource(ScaleBreak.Edge2Property, value); }
		}
		#endregion
		#region Visible
		[DXTypedStyleDescription(typeof(ScaleBreak), "Visible")]
		[System.ComponentModel.Category("Behavior")]
		public bool Visible {
			get { return GetValue<bool>(ScaleBreak.VisibleProperty, typeof(ScaleBreak)); }
			set { SetValue(ScaleBreak.VisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ScaleBreak), "Visible")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension Visible_Source {
			get { return GetSource_(ScaleBreak.VisibleProperty); }
			set { SetSource(ScaleBreak.VisibleProperty, value); }
		}
		#endregion
		#endregion
	}

	/// <summary>
	/// Triggers here have no _Source wrappers, so they test literal edge and visibility values
	/// only.
	/// </summary>
	public class ScaleBreakTriggerExtension : ChartElementTriggerExtension {
		#region Dependency Properties

		#region Edge1
		[DXTypedStyleDescription(typeof(ScaleBreak), "Edge1")]
		[System.ComponentModel.Category("Behavior")]
		public object Edge1 {
			get { return GetValue<object>(ScaleBreak.Edge1Property, typeof(ScaleBreak)); }
			set { SetValue(ScaleBreak.Edge1Property, value); }
		}
		#endregion
		#region Edge2
		[DXTypedStyleDescription(typeof(ScaleBreak), "Edge2")]
		[System.ComponentModel.Category("Behavior")]
		public object Edge2 {
			get { return GetValue<object>(ScaleBreak.Edge2Property, typeof(ScaleBreak)); }
			set { SetValue(ScaleBreak.Edge2Property, value); }
		}
		#endregion
		#region Visible
		[DXTypedStyleDescription(typeof(ScaleBreak), "Visible")]
		[System.ComponentModel.Category("Behavior")]
		public bool Visible {
			get { return GetValue<bool>(ScaleBreak.VisibleProperty, typeof(ScaleBreak)); }
			set { SetValue(ScaleBreak.VisibleProperty, value); }
		}
		#endregion
		#endregion
	}
}
