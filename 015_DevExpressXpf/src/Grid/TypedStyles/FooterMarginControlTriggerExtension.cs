/*
 * Lets a typed trigger test FooterMarginControl's ScrollingMargin and ShowHorizontalLines, adding
 * them to the row margin base trigger members. Each is stored through GetValue/SetValue under the
 * control's own identifiers.
 */
using System;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class FooterMarginControlTriggerExtension : RowMarginControlBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(FooterMarginControl), "ScrollingMargin")]
		public Thickness ScrollingMargin {
			get { return GetValue<Thickness>(FooterMarginControl.ScrollingMarginProperty, typeof(FooterMarginControl)); }
			set { SetValue(FooterMarginControl.ScrollingMarginProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FooterMarginControl), "ShowHorizontalLines")]
		public System.Boolean ShowHorizontalLines {
			get { return GetValue<System.Boolean>(FooterMarginControl.ShowHorizontalLinesProperty, typeof(FooterMarginControl)); }
			set { SetValue(FooterMarginControl.ShowHorizontalLinesProperty, value); }
		}
	}
}
