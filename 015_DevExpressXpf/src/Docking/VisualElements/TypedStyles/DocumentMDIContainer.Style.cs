/*
 * Lets a typed style set three DocumentMDIContainer properties; GetTargetType names the control
 * type. Each property gets two accessors. One takes a typed value through GetValue<T> and
 * SetValue. The other takes a MarkupExtension through GetSource_ and SetSource. Both accessors of
 * a pair pass the same dependency property, so they refer to the same property and differ only in
 * the kind of value supplied.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	using System.Windows.Markup;
	public class DocumentMDIContainerStyle : psvItemsControlStyle {
		/// <summary>
		/// Returning DocumentMDIContainer ties the style to that control type, and the dependency
		/// properties used below are declared on that same type.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(DocumentMDIContainer);
		}
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "ActualBackground")]
		public System.Windows.Media.Brush ActualBackground { get { return this.GetValue<System.Windows.Media.Brush>(DocumentMDIContainer.ActualBackgroundProperty, typeof(DocumentMDIContainer)); } set { SetValue(DocumentMDIContainer.ActualBackgroundProperty, value); } }
		/// <summary>
		/// The _Source form takes a MarkupExtension, such as a binding or a resource reference,
		/// instead of a finished brush, and passes it to SetSource with the same
		/// ActualBackgroundProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "ActualBackground")]
		public System.Windows.Markup.MarkupExtension ActualBackground_Source { get { return GetSource_(DocumentMDIContainer.ActualBackgroundProperty); } set { SetSource(DocumentMDIContainer.ActualBackgroundProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "LayoutItem")]
		public DevExpress.Xpf.Docking.BaseLayoutItem LayoutItem { get { return this.GetValue<DevExpress.Xpf.Docking.BaseLayoutItem>(DocumentMDIContainer.LayoutItemProperty, typeof(DocumentMDIContainer)); } set { SetValue(DocumentMDIContainer.LayoutItemProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "LayoutItem")]
		public System.Windows.Markup.MarkupExtension LayoutItem_Source { get { return GetSource_(DocumentMDIContainer.LayoutItemProperty); } set { SetSource(DocumentMDIContainer.LayoutItemProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "ThemeDependentBackground")]
		public System.Windows.Media.Brush ThemeDependentBackground { get { return this.GetValue<System.Windows.Media.Brush>(DocumentMDIContainer.ThemeDependentBackgroundProperty, typeof(DocumentMDIContainer)); } set { SetValue(DocumentMDIContainer.ThemeDependentBackgroundProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "ThemeDependentBackground")]
		public System.Windows.Markup.MarkupExtension ThemeDependentBackground_Source { get { return GetSource_(DocumentMDIContainer.ThemeDependentBackgroundProperty); } set { SetSource(DocumentMDIContainer.ThemeDependentBackgroundProperty, value); } }
	}
}
