/*
 * Page control style retargeted to ThumbnailPageControl, adding no setters beyond those of the
 * document viewer base.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles.Native;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class ThumbnailPageControlStyle : DXC.PageControlStyle {
		protected override Type GetTargetType() {
			return typeof(ThumbnailPageControl);
		}
	}
}
