/*
 * Typed style that keeps every grid column base member and only retargets it at TreeListColumn.
 */
using System;
using System.Windows.Markup;
using DevExpress.Data;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListColumnStyle : GridColumnBaseStyle {
		protected override Type GetTargetType() {
			return typeof(TreeListColumn);
		}
	}
}
