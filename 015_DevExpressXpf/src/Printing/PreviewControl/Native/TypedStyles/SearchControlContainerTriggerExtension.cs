/*
 * Same-named trigger extension that inherits every setter from the document viewer one and adds
 * none.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class SearchControlContainerTriggerExtension : DXC.SearchControlContainerTriggerExtension { }
}
