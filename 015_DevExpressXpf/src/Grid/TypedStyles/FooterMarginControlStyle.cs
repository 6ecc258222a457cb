/*
 * Typed style for FooterMarginControl that extends the row margin control base style with
 * ScrollingMargin and ShowHorizontalLines. Each property has a literal member routed through
 * GetValue/SetValue and a _Source member routed through GetSource_/SetSource. Both members of a
 * pair use the same FooterMarginControl identifier.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class FooterMarginControlStyle : RowMarginControlBaseStyle {
		/// <summary>
		/// Overrides the inherited target type so the style targets FooterMarginControl rather than
		/// the base row margin control.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(FooterMarginControl);
		}
		[DXTypedStyleDescription(typeof(FooterMarginControl), "ScrollingMargin")]
		public Thickness ScrollingMargin {
			get { return GetValue<Thickness>(FooterMarginControl.ScrollingMarginProperty, typeof(FooterMarginControl)); }
			set { SetValue(FooterMarginControl.ScrollingMarginProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FooterMarginControl), "ScrollingMargin")]
		public MarkupExtension ScrollingMargin_Source {
			get { return GetSource_(FooterMarginControl.ScrollingMarginProperty); }
			set { SetSource(FooterMarginControl.ScrollingMarginProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FooterMarginControl), "ShowHorizontalLines")]
		public System.Boolean ShowHorizontalLines {
			get { return GetValue<System.Boolean>(FooterMarginControl.ShowHorizontalLinesProperty, typeof(FooterMarginControl)); }
			set { SetValue(FooterMarginControl.ShowHorizontalLinesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FooterMarginControl), "ShowHorizontalLines")]
		public MarkupExtension ShowHorizontalLines_Source {
			get { return GetSource_(FooterMarginControl.ShowHorizontalLinesProperty); }
			set { SetSource(FooterMarginControl.ShowHorizontalLinesProperty, value); }
		}
	}
}
