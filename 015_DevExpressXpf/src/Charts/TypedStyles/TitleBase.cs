/*
 * Exposes the chart title base's Content, ContentTemplate and Visible properties to typed styles
 * and triggers. Each style property has a typed value wrapper that calls GetValue or SetValue and
 * a MarkupExtension _Source wrapper that calls GetSource_ or SetSource on the same dependency
 * property. The trigger extension carries only the value wrappers. The axis element title classes
 * derive from these, so they inherit all three properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;

	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Reports TitleBase as its target type. Subclasses such as AxisElementTitleBaseStyle override
	/// it with their own element type.
	/// </summary>
	public class TitleBaseStyle : ChartElementStyle {
		protected override Type GetTargetType() { return typeof(TitleBase); }

		#region Dependency Properties

		#region Content
		[DXTypedStyleDescription(typeof(TitleBase), "Content")]
		[System.ComponentModel.Category("Common")]
		public object Content {
			get { return GetValue<object>(TitleBase.ContentProperty, typeof(TitleBase)); }
			set { SetValue(TitleBase.ContentProperty, value); }
		}
		/// <summary>
		/// Lets a markup extension supply the Content property instead of a literal value.
		/// </summary>
		[DXTypedStyleDescription(typeof(TitleBase), "Content")]
		[System.ComponentModel.Category("Common")]
		public MarkupExtension Content_Source {
			get { return GetSource_(TitleBase.ContentProperty); }
			set { SetSource(TitleBase.ContentProperty, value); }
		}
		#endregion
		#region ContentTemplate
		[DXTypedStyleDescription(typeof(TitleBase), "ContentTemplate")]
		[System.ComponentModel.Category("Presentation")]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(TitleBase.ContentTemplateProperty, typeof(TitleBase)); }
			set { SetValue(TitleBase.ContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TitleBase), "ContentTemplate")]
		[System.ComponentModel.Category("Presentation")]
		public MarkupExtension ContentTemplate_Source {
			get { return GetSource_(TitleBase.ContentTemplateProperty); }
			set { SetSource(TitleBase.ContentTemplateProperty, value); }
		}
		#endregion
		#region Visible
		[DXTypedStyleDescription(typeof(TitleBase), "Visible")]
		[System.ComponentModel.Category("Behavior")]
		public bool? Visible {
			get { return GetValue<bool?>(TitleBase.VisibleProperty, typeof(TitleBase)); }
			set { SetValue(TitleBase.VisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TitleBase), "Visible")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension Visible_Source {
			get { return GetSource_(TitleBase.VisibleProperty); }
			set { SetSource(TitleBase.VisibleProperty, value); }
		}
		#endregion
		#endregion
	}

	/// <summary>
	/// Has no _Source wrappers, so trigger conditions on titles compare literal values, including a
	/// null Visible.
	/// </summary>
	public class TitleBaseTriggerExtension : ChartElementTriggerExtension {
		#region Dependency Properties

		#region Content
		[DXTypedStyleDescription(typeof(TitleBase), "Content")]
		[System.ComponentModel.Category("Common")]
		public object Content {
			get { return GetValue<object>(TitleBase.ContentProperty, typeof(TitleBase)); }
			set { SetValue(TitleBase.ContentProperty, value); }
		}
		#endregion
		#region ContentTemplate
		[DXTypedStyleDescription(typeof(TitleBase), "ContentTemplate")]
		[System.ComponentModel.Category("Presentation")]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(TitleBase.ContentTemplateProperty, typeof(TitleBase)); }
			set { SetValue(TitleBase.ContentTemplateProperty, value); }
		}
		#endregion
		#region Visible
		[DXTypedStyleDescription(typeof(TitleBase), "Visible")]
		[System.ComponentModel.Category("Behavior")]
		public bool? Visible {
			get { return GetValue<bool?>(TitleBase.VisibleProperty, typeof(TitleBase)); }
			set { SetValue(TitleBase.VisibleProperty, value); }
		}
		#endregion
		#endregion
	}
	/// <summary>
	/// Changes only the target type. The three title properties come from TitleBaseStyle.
	/// </summary>
	public class AxisElementTitleBaseStyle : TitleBaseStyle {
		protected override Type GetTargetType() { return typeof(AxisElementTitleBase); }

	}

	/// <summary>
	/// Inherits the title trigger wrappers unchanged.
	/// </summary>
	public class AxisElementTitleBaseTriggerExtension : TitleBaseTriggerExtension {
	}
}
