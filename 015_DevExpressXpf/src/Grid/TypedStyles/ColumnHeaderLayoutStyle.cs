/*
 * Typed style that reports ColumnHeaderLayout as its target through GetTargetType and inherits
 * everything else from ColumnHeaderLayoutBaseStyle.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class ColumnHeaderLayoutStyle : ColumnHeaderLayoutBaseStyle {
		protected override Type GetTargetType() {
			return typeof(ColumnHeaderLayout);
		}
	}
}
