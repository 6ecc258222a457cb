/*
 * Trigger-side counterpart of the collapsed accordion panel style, letting trigger conditions name
 * panel dependency properties as typed values. Each property reads with GetValue, using the key
 * and CollapsedAccordionVirtualizingPanel as owner type, and writes with SetValue. There are no
 * _Source variants here.
 */
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Accordion.Native.TypedStyles {
	public class CollapsedAccordionVirtualizingPanelTriggerExtension : VirtualizingStackPanelTriggerExtension {
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "ActualChildrenLength")]
		public double ActualChildrenLength { get { return GetValue<double>(CollapsedAccordionVirtualizingPanel.ActualChildrenLengthProperty, typeof(CollapsedAccordionVirtualizingPanel)); } set { SetValue(CollapsedAccordionVirtualizingPanel.ActualChildrenLengthProperty, value); } }
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "AllowCollapseItems")]
		public bool AllowCollapseItems { get { return GetValue<bool>(CollapsedAccordionVirtualizingPanel.AllowCollapseItemsProperty, typeof(CollapsedAccordionVirtualizingPanel)); } set { SetValue(CollapsedAccordionVirtualizingPanel.AllowCollapseItemsProperty, value); } }
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "StretchSingleChild")]
		public bool StretchSingleChild { get { return GetValue<bool>(CollapsedAccordionVirtualizingPanel.StretchSingleChildProperty, typeof(CollapsedAccordionVirtualizingPanel)); } set { SetValue(CollapsedAccordionVirtualizingPanel.StretchSingleChildProperty, value); } }
		/// <summary>
		/// IsSingleItemVisible appears on this trigger extension but not on the matching style
		/// class, so among these classes it is available only as a trigger value.
		/// </summary>
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "IsSingleItemVisible")]
		public bool IsSingleItemVisible { get { return GetValue<bool>(CollapsedAccordionVirtualizingPanel.IsSingleItemVisibleProperty, typeof(CollapsedAccordionVirtualizingPanel)); } set { SetValue(CollapsedAccordionVirtualizingPanel.IsSingleItemVisibleProperty, value); } }
	}
}
