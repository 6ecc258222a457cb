/*
 * Items-control style retargeted to ThumbnailsPageSelector. Unlike PageSelectorStyle on the same
 * base, it adds no search properties of its own.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.DocumentViewer;
	using DevExpress.Xpf.TypedStyles;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class ThumbnailsPageSelectorStyle : DXC.DocumentViewerItemsControlStyle {
		protected override Type GetTargetType() {
			return typeof(ThumbnailsPageSelector);
		}
	}
}
