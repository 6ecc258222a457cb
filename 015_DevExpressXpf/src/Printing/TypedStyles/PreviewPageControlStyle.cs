/*
 * Typed style for PreviewPageControl, built on the document viewer page control style, that adds
 * its Pages property, a sequence of PageViewModel. Pages is reachable as a typed accessor through
 * PreviewPageControl.PagesProperty. It is also reachable as a _Source accessor that hands a markup
 * extension for that key to SetSource.
 */
namespace DevExpress.Xpf.Printing.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.Core.TypedStyles;
	using DevExpress.Xpf.Printing;
	using DevExpress.Xpf.Printing.PreviewControl;
	using DevExpress.Xpf.TypedStyles;
	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class PreviewPageControlStyle : DXC.PageControlStyle {
		[DXTypedStyleDescription(typeof(PreviewPageControl), "Pages")]
		public System.Collections.Generic.IEnumerable<DevExpress.Xpf.Printing.PreviewControl.PageViewModel> Pages {
			get { return this.GetValue<System.Collections.Generic.IEnumerable<DevExpress.Xpf.Printing.PreviewControl.PageViewModel>>(PreviewPageControl.PagesProperty, typeof(PreviewPageControl)); }
			set { SetValue(PreviewPageControl.PagesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PreviewPageControl), "Pages")]
		public System.Windows.Markup.MarkupExtension Pages_Source {
			get { return GetSource_(PreviewPageControl.PagesProperty); }
			set { SetSource(PreviewPageControl.PagesProperty, value); }
		}
		/// <summary>
		/// Reports PreviewPageControl as this style's target type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(PreviewPageControl);
		}
	}
}
