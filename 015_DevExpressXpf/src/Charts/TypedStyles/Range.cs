/*
 * Exposes the axis Range element's dependency properties to typed styles and triggers. RangeStyle
 * offers two entries per property: a typed value wrapper that goes through GetValue and SetValue,
 * and a _Source wrapper that goes through GetSource_ and SetSource on the same dependency
 * property. The trigger extension repeats only the value wrappers.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;

	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Reports Range as its target type, so the dependency properties below are resolved against
	/// that element.
	/// </summary>
	public class RangeStyle : ChartNonVisualElementStyle {
		protected override Type GetTargetType() { return typeof(Range); }

		#region Dependency Properties

		#region AutoSideMargins
		[DXTypedStyleDescription(typeof(Range), "AutoSideMargins")]
		[System.ComponentModel.Category("Behavior")]
		public bool AutoSideMargins {
			get { return GetValue<bool>(Range.AutoSideMarginsProperty, typeof(Range)); }
			set { SetValue(Range.AutoSideMarginsProperty, value); }
		}
		/// <summary>
		/// Carries the same description as AutoSideMargins and addresses the same
		/// AutoSideMarginsProperty. It takes a MarkupExtension instead of a literal value.
		/// </summary>
		[DXTypedStyleDescription(typeof(Range), "AutoSideMargins")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension AutoSideMargins_Source {
			get { return GetSource_(Range.AutoSideMarginsProperty); }
			set { SetSource(Range.AutoSideMarginsProperty, value); }
		}
		#endregion
		#region MaxValue
		[DXTypedStyleDescription(typeof(Range), "MaxValue")]
		[System.ComponentModel.Category("Behavior")]
		public object MaxValue {
			get { return GetValue<object>(Range.MaxValueProperty, typeof(Range)); }
			set { SetValue(Range.MaxValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Range), "MaxValue")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension MaxValue_Source {
			get { return GetSource_(Range.MaxValueProperty); }
			set { SetSource(Range.MaxValueProperty, value); }
		}
		#endregion
		#region MinValue
		[DXTypedStyleDescription(typeof(Range), "MinValue")]
		[System.ComponentModel.Category("Behavior")]
		public object MinValue {
			get { return GetValue<object>(Range.MinValueProperty, typeof(Range)); }
			set { SetValue(Range.MinValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Range), "MinValue")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension MinValue_Source {
			get { return GetSource_(Range.MinValueProperty); }
			set { SetSource(Range.MinValueProperty, value); }
		}
		#endregion
		#region SideMarginsValue
		[DXTypedStyleDescription(typeof(Range), "SideMarginsValue")]
		[System.ComponentModel.Category("Behavior")]
		public double SideMarginsValue {
			get { return GetValue<double>(Range.SideMarginsValueProperty, typeof(Range)); }
			set { SetValue(Range.SideMarginsValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(Range), "SideMarginsValue")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension SideMarginsValue_Source {
			get { return GetSource_(Range.SideMarginsValueProperty); }
			set { SetSource(Range.SideMarginsValueProperty, value); }
		}
		#endregion
		#endregion
	}

	/// <summary>
	/// Has no _Source wrappers, so trigger conditions on a Range use literal values only.
	/// </summary>
	public class RangeTriggerExtension : ChartNonVisualElementTriggerExtension {
		#region Dependency Properties

		#region AutoSideMargins
		/// <summary>
		/// Reads and writes the same dependency property as the style's AutoSideMargins, with Range
		/// as the owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(Range), "AutoSideMargins")]
		[System.ComponentModel.Category("Behavior")]
		public bool AutoSideMargins {
			get { return GetValue<bool>(Range.AutoSideMarginsProperty, typeof(Range)); }
			set { SetValue(Range.AutoSideMarginsProperty, value); }
		}
		#endregion
		#region MaxValue
		[DXTypedStyleDescription(typeof(Range), "MaxValue")]
		[System.ComponentModel.Category("Behavior")]
		public object MaxValue {
			get { return GetValue<object>(Range.MaxValueProperty, typeof(Range)); }
			set { SetValue(Range.MaxValueProperty, value); }
		}
		#endregion
		#region MinValue
		[DXTypedStyleDescription(typeof(Range), "MinValue")]
		[System.ComponentModel.Category("Behavior")]
		public object MinValue {
			get { return GetValue<object>(Range.MinValueProperty, typeof(Range)); }
			set { SetValue(Range.MinValueProperty, value); }
		}
		#endregion
		#region SideMarginsValue
		[DXTypedStyleDescription(typeof(Range), "SideMarginsValue")]
		[System.ComponentModel.Category("Behavior")]
		public double SideMarginsValue {
			get { return GetValue<double>(Range.SideMarginsValueProperty, typeof(Range)); }
			set { SetValue(Range.SideMarginsValueProperty, value); }
		}
		#endregion
		#endregion
	}
}
