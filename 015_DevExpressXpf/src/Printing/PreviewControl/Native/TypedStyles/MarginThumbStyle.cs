/*
 * Strongly typed style for MarginThumb that adds the two MarginThumb properties to the
 * GridSplitter style. Each property comes as a pair. A typed accessor reads and writes the
 * dependency property directly. A _Source accessor passes a markup extension for the same property
 * to SetSource and reads it back with GetSource_. This lets a style give either a fixed value or
 * an extension.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.TypedStyles;

	public class MarginThumbStyle : System.Windows.Controls.TypedStyles.GridSplitterStyle {
		/// <summary>
		/// The getter passes typeof(MarginThumb) as the owner type along with the property key,
		/// because the key belongs to MarginThumb and not to the GridSplitter base.
		/// </summary>
		[DXTypedStyleDescription(typeof(MarginThumb), "PageMargin")]
		public PageMarginModel PageMargin {
			get { return this.GetValue<PageMarginModel>(MarginThumb.PageMarginProperty, typeof(MarginThumb)); }
			set { SetValue(MarginThumb.PageMarginProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MarginThumb), "PageMargin")]
		public System.Windows.Markup.MarkupExtension PageMargin_Source {
			get { return GetSource_(MarginThumb.PageMarginProperty); }
			set { SetSource(MarginThumb.PageMarginProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MarginThumb), "SetPageMarginCommand")]
		public System.Windows.Input.ICommand SetPageMarginCommand {
			get { return this.GetValue<System.Windows.Input.ICommand>(MarginThumb.SetPageMarginCommandProperty, typeof(MarginThumb)); }
			set { SetValue(MarginThumb.SetPageMarginCommandProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MarginThumb), "SetPageMarginCommand")]
		public System.Windows.Markup.MarkupExtension SetPageMarginCommand_Source {
			get { return GetSource_(MarginThumb.SetPageMarginCommandProperty); }
			set { SetSource(MarginThumb.SetPageMarginCommandProperty, value); }
		}
		/// <summary>
		/// Reports MarginThumb as the control type this style is built for.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(MarginThumb);
		}
	}
}
