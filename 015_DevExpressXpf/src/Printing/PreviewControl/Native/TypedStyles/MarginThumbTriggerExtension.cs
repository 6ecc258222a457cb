/*
 * Trigger counterpart to MarginThumbStyle. It adds PageMargin and SetPageMarginCommand to the
 * GridSplitter trigger extension and reads and writes both through the MarginThumb dependency
 * property keys, with MarginThumb as owner type. Unlike the style, it has no _Source pair, so only
 * plain values can be given here.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;
	using TypedStyles = System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;

	public class MarginThumbTriggerExtension : TypedStyles.GridSplitterTriggerExtension {
		[DXTypedStyleDescription(typeof(MarginThumb), "PageMargin")]
		public PageMarginModel PageMargin {
			get { return this.GetValue<PageMarginModel>(MarginThumb.PageMarginProperty, typeof(MarginThumb)); }
			set { SetValue(MarginThumb.PageMarginProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MarginThumb), "SetPageMarginCommand")]
		public System.Windows.Input.ICommand SetPageMarginCommand {
			get { return this.GetValue<System.Windows.Input.ICommand>(MarginThumb.SetPageMarginCommandProperty, typeof(MarginThumb)); }
			set { SetValue(MarginThumb.SetPageMarginCommandProperty, value); }
		}
	}
}
