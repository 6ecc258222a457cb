/*
 * Document presenter style whose only change is the target type, ThumbnailsPresenterControl, named
 * in full with its printing preview namespace.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles.Native;
	using DocumentViewerTypedStyles = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class ThumbnailsPresenterControlStyle : DocumentViewerTypedStyles.DocumentPresenterControlStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Printing.PreviewControl.ThumbnailsPresenterControl);
		}
	}
}
