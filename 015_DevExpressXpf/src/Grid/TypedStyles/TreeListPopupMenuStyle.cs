/*
 * Typed style that keeps the data control popup menu style as it is and targets TreeListPopupMenu.
 */
using System;
using System.Windows.Markup;
using DevExpress.Data;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListPopupMenuStyle : DataControlPopupMenuStyle {
		protected override Type GetTargetType() {
			return typeof(TreeListPopupMenu);
		}
	}
}
