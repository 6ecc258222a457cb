/*
 * Targets LayoutSplitter and adds no members, so its styles use what FixedItemStyle and its bases
 * provide.
 */
using DevExpress.Xpf.Docking;
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class LayoutSplitterStyle : FixedItemStyle { 
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Docking.LayoutSplitter);
		}

	} 
}
