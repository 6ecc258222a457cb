/*
 * Styles EmptySpaceItem with only the members inherited from FixedItemStyle, and the override
 * below just narrows the target type.
 */
using DevExpress.Xpf.Docking;
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class EmptySpaceItemStyle : FixedItemStyle { 
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Docking.EmptySpaceItem);
		}

	} 
}
