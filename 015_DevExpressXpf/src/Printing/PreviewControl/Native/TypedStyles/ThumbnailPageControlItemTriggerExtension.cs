/*
 * Trigger extension for thumbnail page items that inherits every setter from the page control item
 * base.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class ThumbnailPageControlItemTriggerExtension : DXC.PageControlItemTriggerExtension { }
}
