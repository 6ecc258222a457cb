/*
 * Subclasses the document viewer style of the same name and changes only the target to the
 * printing preview SearchControlContainer. Full type names keep the two classes apart.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles.Native;
	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class SearchControlContainerStyle : DXC.SearchControlContainerStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Printing.PreviewControl.SearchControlContainer);
		}
	}
}
