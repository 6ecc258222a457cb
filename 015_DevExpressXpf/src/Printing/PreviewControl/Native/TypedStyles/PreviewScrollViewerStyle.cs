/*
 * Typed style for PreviewScrollViewer that keeps every setter of the scroll viewer base style and
 * changes only the reported target type.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles.Native;
	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class PreviewScrollViewerStyle : DXC.DXScrollViewerStyle {

		protected override Type GetTargetType() {
			return typeof(PreviewScrollViewer);
		}
	}
}
