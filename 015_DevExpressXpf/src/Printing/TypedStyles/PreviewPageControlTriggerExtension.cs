/*
 * Trigger counterpart for PreviewPageControl that adds Pages to the page control trigger
 * extension. It reads and writes the PageViewModel sequence through
 * PreviewPageControl.PagesProperty, with PreviewPageControl as owner type, and has no _Source
 * form.
 */
namespace DevExpress.Xpf.Printing.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.Core.TypedStyles;
	using DevExpress.Xpf.Printing;
	using DevExpress.Xpf.Printing.PreviewControl;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;
	using DevExpress.Xpf.TypedStyles;

	public class PreviewPageControlTriggerExtension : DXC.PageControlTriggerExtension {
		[DXTypedStyleDescription(typeof(PreviewPageControl), "Pages")]
		public System.Collections.Generic.IEnumerable<DevExpress.Xpf.Printing.PreviewControl.PageViewModel> Pages {
			get { return this.GetValue<System.Collections.Generic.IEnumerable<DevExpress.Xpf.Printing.PreviewControl.PageViewModel>>(PreviewPageControl.PagesProperty, typeof(PreviewPageControl)); }
			set { SetValue(PreviewPageControl.PagesProperty, value); }
		}
	}
}
