/*
 * Trigger extension that adds no members and exposes only what
 * VirtualizingStackPanelTriggerExtension provides.
 */
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Accordion.Native.TypedStyles {
	public class AccordionVirtualizingPanelTriggerExtension : VirtualizingStackPanelTriggerExtension {
	}
}
