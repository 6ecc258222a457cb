/*
 * Page control item style retargeted to ThumbnailPageControlItem; all its setters come from the
 * document viewer base.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles.Native;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class ThumbnailPageControlItemStyle : DXC.PageControlItemStyle {
		protected override Type GetTargetType() {
			return typeof(ThumbnailPageControlItem);
		}
	}
}
