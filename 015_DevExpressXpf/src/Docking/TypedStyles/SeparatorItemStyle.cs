/*
 * Targets SeparatorItem and adds no members; its Orientation appears on the trigger extension
 * instead.
 */
using DevExpress.Xpf.Docking;
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class SeparatorItemStyle : FixedItemStyle { 
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Docking.SeparatorItem);
		}

	} 
}
