/*
 * Typed style that returns GridTotalSummary from GetTargetType, so the inherited
 * ContentControlStyle members target that control.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class GridTotalSummaryStyle : ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(GridTotalSummary);
		}
	}
}
