/*
 * Typed style that returns FixedTotalSummaryContainerControl from GetTargetType, so the inherited
 * ContentControlStyle members apply to that control type.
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
	public class FixedTotalSummaryContainerControlStyle : ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(FixedTotalSummaryContainerControl);
		}
	}
}
