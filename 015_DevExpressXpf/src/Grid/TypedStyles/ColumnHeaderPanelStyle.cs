/*
 * Typed style that returns ColumnHeaderPanel from GetTargetType and inherits all other behavior
 * from ControlStyle.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class ColumnHeaderPanelStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(ColumnHeaderPanel);
		}
	}
}
