/*
 * Typed style that returns FixedTotalSummaryItemsControl from GetTargetType and inherits the
 * items-control members of ItemsControlStyle.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class FixedTotalSummaryItemsControlStyle : ItemsControlStyle {
		protected override Type GetTargetType() {
			return typeof(FixedTotalSummaryItemsControl);
		}
	}
}
