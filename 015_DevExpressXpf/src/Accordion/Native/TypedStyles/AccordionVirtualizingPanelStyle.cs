/*
 * Style description for AccordionVirtualizingPanel that reuses the VirtualizingStackPanel style
 * members and changes only the reported target type.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Accordion.Native.TypedStyles {
	public class AccordionVirtualizingPanelStyle : VirtualizingStackPanelStyle {
		protected override System.Type GetTargetType() {
			return typeof(AccordionVirtualizingPanel);
		}
	}
}
