/*
 * Presenter trigger extension for thumbnails that inherits every setter and defines none of its
 * own.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;

	using DocumentViewerTypedStyles = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class ThumbnailsPresenterControlTriggerExtension : DocumentViewerTypedStyles.DocumentPresenterControlTriggerExtension { }
}
