/*
 * Trigger extension for PreviewScrollViewer that adds VerticalScrollBarWidth on top of the scroll
 * viewer trigger extension's setters. The value is a double, read and written through the
 * PreviewScrollViewer property key.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.TypedStyles;
	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class PreviewScrollViewerTriggerExtension : DXC.DXScrollViewerTriggerExtension {
		[DXTypedStyleDescription(typeof(PreviewScrollViewer), "VerticalScrollBarWidth")]
		public double VerticalScrollBarWidth {
			get { return this.GetValue<double>(PreviewScrollViewer.VerticalScrollBarWidthProperty, typeof(PreviewScrollViewer)); }
			set { SetValue(PreviewScrollViewer.VerticalScrollBarWidthProperty, value); }
		}
	}
}
