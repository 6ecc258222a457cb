/*
 * Trigger extension for ThumbnailsPageSelector that adds nothing to the document viewer
 * items-control trigger extension.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.DocumentViewer;
	using DevExpress.Xpf.TypedStyles;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class ThumbnailsPageSelectorTriggerExtension : DXC.DocumentViewerItemsControlTriggerExtension { }
}
