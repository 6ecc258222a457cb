/*
 * Targets FixedItem and adds no members. The EmptySpaceItem, LabelItem, LayoutSplitter and
 * SeparatorItem styles derive from it.
 */
using DevExpress.Xpf.Docking;
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class FixedItemStyle : BaseLayoutItemStyle { 
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Docking.FixedItem);
		}

	} 
}
