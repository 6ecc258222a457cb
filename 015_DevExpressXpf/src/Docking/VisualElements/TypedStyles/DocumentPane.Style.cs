/*
 * Lets a typed style for DocumentPane supply its two DataTemplate properties, MDITemplate and
 * TabbedTemplate. Each can be given as a template object through GetValue<T> and SetValue, or as a
 * markup extension through GetSource_ and SetSource. GetTargetType ties the style to DocumentPane.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	using System.Windows.Markup;
	public class DocumentPaneStyle : psvContentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(DocumentPane);
		}
		/// <summary>
		/// The two templates are keyed on separate dependency properties, so setting MDITemplate
		/// passes nothing to TabbedTemplateProperty, and the reverse also holds.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentPane), "MDITemplate")]
		public System.Windows.DataTemplate MDITemplate { get { return this.GetValue<System.Windows.DataTemplate>(DocumentPane.MDITemplateProperty, typeof(DocumentPane)); } set { SetValue(DocumentPane.MDITemplateProperty, value); } }
		/// <summary>
		/// The _Source form accepts a MarkupExtension in place of the template itself, for example
		/// a resource reference that yields the DataTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentPane), "MDITemplate")]
		public System.Windows.Markup.MarkupExtension MDITemplate_Source { get { return GetSource_(DocumentPane.MDITemplateProperty); } set { SetSource(DocumentPane.MDITemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentPane), "TabbedTemplate")]
		public System.Windows.DataTemplate TabbedTemplate { get { return this.GetValue<System.Windows.DataTemplate>(DocumentPane.TabbedTemplateProperty, typeof(DocumentPane)); } set { SetValue(DocumentPane.TabbedTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentPane), "TabbedTemplate")]
		public System.Windows.Markup.MarkupExtension TabbedTemplate_Source { get { return GetSource_(DocumentPane.TabbedTemplateProperty); } set { SetSource(DocumentPane.TabbedTemplateProperty, value); } }
	}
}
