/*
 * Thumbnail page control trigger extension that takes every setter from the page control base.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class ThumbnailPageControlTriggerExtension : DXC.PageControlTriggerExtension { }
}
