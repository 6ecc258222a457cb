/*
 * Typed style that returns FitColumnHeader from GetTargetType and reuses the column-header members
 * of GridColumnHeaderBaseStyle.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class FitColumnHeaderStyle : GridColumnHeaderBaseStyle {
		protected override Type GetTargetType() {
			return typeof(FitColumnHeader);
		}
	}
}
