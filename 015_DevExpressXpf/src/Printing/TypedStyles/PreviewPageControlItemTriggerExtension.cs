/*
 * Trigger extension for preview page items, with no setters beyond those of the page control item
 * base.
 */
namespace DevExpress.Xpf.Printing.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.Core.TypedStyles;
	using DevExpress.Xpf.Printing;
	using DevExpress.Xpf.Printing.PreviewControl;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class PreviewPageControlItemTriggerExtension : DXC.PageControlItemTriggerExtension {
	}
}
