/*
 * Gives typed styles and triggers access to TemplatedCaptionControl dependency properties.
 * TemplatedCaptionControlStyle, whose GetTargetType returns TemplatedCaptionControl, covers five
 * properties: caption width, caption template, content presenter template, caption margin and
 * layout item. For each it pairs a typed accessor (GetValue<T> and SetValue) with a
 * MarkupExtension accessor (GetSource_ and SetSource). TemplatedCaptionControlTriggerExtension
 * exposes the same five as typed members only and adds ActualContent. The two classes list their
 * members separately, so a property added to one does not appear in the other.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;
	/// <summary>
	/// Derives from psvControlStyle. TemplatedTabCaptionControlStyle in turn derives from this
	/// class and overrides only the target type.
	/// </summary>
	public class TemplatedCaptionControlStyle : psvControlStyle {
		/// <summary>
		/// Every accessor below is keyed on a TemplatedCaptionControl dependency property, and
		/// TemplatedTabCaptionControlStyle inherits all of them when it overrides this method.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(TemplatedCaptionControl);
		}
		/// <summary>
		/// ActualCaptionWidth is a double, so GetValue&lt;double&gt; returns a value type and the
		/// getter never yields null.
		/// </summary>
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "ActualCaptionWidth")]
		public double ActualCaptionWidth { get { return this.GetValue<double>(TemplatedCaptionControl.ActualCaptionWidthProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.ActualCaptionWidthProperty, value); } }
		/// <summary>
		/// The _Source accessor lets a binding or other markup extension supply the width instead
		/// of a fixed number. It passes that extension to SetSource with the same
		/// ActualCaptionWidthProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "ActualCaptionWidth")]
		public System.Windows.Markup.MarkupExtension ActualCaptionWidth_Source { get { return GetSource_(TemplatedCaptionControl.ActualCaptionWidthProperty); } set { SetSource(TemplatedCaptionControl.ActualCaptionWidthProperty, value); } }
		/// <summary>
		/// CaptionControlTemplate and ContentPresenterTemplate are both ControlTemplate values but
		/// are keyed on different dependency properties, so setting one passes nothing to the
		/// other.
		/// </summary>
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "CaptionControlTemplate")]
		public System.Windows.Controls.ControlTemplate CaptionControlTemplate { get { return this.GetValue<System.Windows.Controls.ControlTemplate>(TemplatedCaptionControl.CaptionControlTemplateProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.CaptionControlTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "CaptionControlTemplate")]
		public System.Windows.Markup.MarkupExtension CaptionControlTemplate_Source { get { return GetSource_(TemplatedCaptionControl.CaptionControlTemplateProperty); } set { SetSource(TemplatedCaptionControl.CaptionControlTemplateProperty, value); } }
		/// <summary>
		/// CaptionMargin is a Thickness struct, read as a value type. For example, a uniform margin
		/// of 4 is a Thickness whose Left, Top, Right and Bottom are each 4.
		/// </summary>
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "CaptionMargin")]
		public System.Windows.Thickness CaptionMargin { get { return this.GetValue<System.Windows.Thickness>(TemplatedCaptionControl.CaptionMarginProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.CaptionMarginProperty, value); } }
		/// <summary>
		/// The _Source form of CaptionMargin takes a MarkupExtension, such as a resource reference
		/// that resolves to a Thickness.
		/// </summary>
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "CaptionMargin")]
		public System.Windows.Markup.MarkupExtension CaptionMargin_Source { get { return GetSource_(TemplatedCaptionControl.CaptionMarginProperty); } set { SetSource(TemplatedCaptionControl.CaptionMarginProperty, value); } }
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "ContentPresenterTemplate")]
		public System.Windows.Controls.ControlTemplate ContentPresenterTemplate { get { return this.GetValue<System.Windows.Controls.ControlTemplate>(TemplatedCaptionControl.ContentPresenterTemplateProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.ContentPresenterTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "ContentPresenterTemplate")]
		public System.Windows.Markup.MarkupExtension ContentPresenterTemplate_Source { get { return GetSource_(TemplatedCaptionControl.ContentPresenterTemplateProperty); } set { SetSource(TemplatedCaptionControl.ContentPresenterTemplateProperty, value); } }
		/// <summary>
		/// Apart from the two templates, LayoutItem is the only reference-typed property in this
		/// class; it holds a BaseLayoutItem object.
		/// </summary>
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "LayoutItem")]
		public DevExpress.Xpf.Docking.BaseLayoutItem LayoutItem { get { return this.GetValue<DevExpress.Xpf.Docking.BaseLayoutItem>(TemplatedCaptionControl.LayoutItemProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.LayoutItemProperty, value); } }
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "LayoutItem")]
		public System.Windows.Markup.MarkupExtension LayoutItem_Source { get { return GetSource_(TemplatedCaptionControl.LayoutItemProperty); } set { SetSource(TemplatedCaptionControl.LayoutItemProperty, value); } }
	}
}
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Docking;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Controls;
	/// <summary>
	/// Unlike the style class, this trigger extension offers no _Source accessors, and it adds
	/// ActualContent, which the style class does not declare.
	/// </summary>
	public class TemplatedCaptionControlTriggerExtension : psvControlTriggerExtension {
		/// <summary>
		/// Each member reads through GetValue&lt;T&gt; with TemplatedCaptionControl as the owner
		/// type and writes through SetValue, using the same dependency properties as the style
		/// class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "ActualCaptionWidth")]
		public double ActualCaptionWidth { get { return this.GetValue<double>(TemplatedCaptionControl.ActualCaptionWidthProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.ActualCaptionWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "CaptionControlTemplate")]
		public System.Windows.Controls.ControlTemplate CaptionControlTemplate { get { return this.GetValue<System.Windows.Controls.ControlTemplate>(TemplatedCaptionControl.CaptionControlTemplateProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.CaptionControlTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "CaptionMargin")]
		public System.Windows.Thickness CaptionMargin { get { return this.GetValue<System.Windows.Thickness>(TemplatedCaptionControl.CaptionMarginProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.CaptionMarginProperty, value); } }
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "ContentPresenterTemplate")]
		public System.Windows.Controls.ControlTemplate ContentPresenterTemplate { get { return this.GetValue<System.Windows.Controls.ControlTemplate>(TemplatedCaptionControl.ContentPresenterTemplateProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.ContentPresenterTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "LayoutItem")]
		public DevExpress.Xpf.Docking.BaseLayoutItem LayoutItem { get { return this.GetValue<DevExpress.Xpf.Docking.BaseLayoutItem>(TemplatedCaptionControl.LayoutItemProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.LayoutItemProperty, value); } }
		/// <summary>
		/// ActualContent is typed as object, so GetValue&lt;object&gt; applies no type narrowing
		/// and the value may be of any type, or null.
		/// </summary>
		[DXTypedStyleDescription(typeof(TemplatedCaptionControl), "ActualContent")]
		public object ActualContent { get { return this.GetValue<object>(TemplatedCaptionControl.ActualContentProperty, typeof(TemplatedCaptionControl)); } set { SetValue(TemplatedCaptionControl.ActualContentProperty, value); } }
	}
}
