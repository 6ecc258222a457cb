/*
 * Exposes the MDITemplate and TabbedTemplate properties of DocumentPane to triggers as
 * DataTemplate members. Each is read via GetValue<T> with DocumentPane as the owner type and
 * written via SetValue.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;
	/// <summary>
	/// Mirrors the typed members of DocumentPaneStyle but, like the other trigger extensions here,
	/// offers no MarkupExtension _Source form.
	/// </summary>
	public class DocumentPaneTriggerExtension : psvContentControlTriggerExtension {
		[DXTypedStyleDescription(typeof(DocumentPane), "MDITemplate")]
		public System.Windows.DataTemplate MDITemplate { get { return this.GetValue<System.Windows.DataTemplate>(DocumentPane.MDITemplateProperty, typeof(DocumentPane)); } set { SetValue(DocumentPane.MDITemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentPane), "TabbedTemplate")]
		public System.Windows.DataTemplate TabbedTemplate { get { return this.GetValue<System.Windows.DataTemplate>(DocumentPane.TabbedTemplateProperty, typeof(DocumentPane)); } set { SetValue(DocumentPane.TabbedTemplateProperty, value); } }
	}
}
