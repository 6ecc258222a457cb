/*
 * Strongly typed style for CollapsedAccordionVirtualizingPanel, built on the
 * VirtualizingStackPanel style. It names that panel as the target and adds three of its dependency
 * properties: one double length and two bool switches. Each is read through GetValue with the
 * property key and the panel type, and written through SetValue. Each also has a _Source twin that
 * passes a MarkupExtension to SetSource for the same key.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Accordion.Native.TypedStyles {
	public class CollapsedAccordionVirtualizingPanelStyle : VirtualizingStackPanelStyle {
		/// <summary>
		/// Replaces the base VirtualizingStackPanel target with the collapsed panel type, which
		/// owns the property keys added below.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(CollapsedAccordionVirtualizingPanel);
		}
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "ActualChildrenLength")]
		public double ActualChildrenLength { get { return GetValue<double>(CollapsedAccordionVirtualizingPanel.ActualChildrenLengthProperty, typeof(CollapsedAccordionVirtualizingPanel)); } set { SetValue(CollapsedAccordionVirtualizingPanel.ActualChildrenLengthProperty, value); } }
		/// <summary>
		/// Markup-extension form of ActualChildrenLength. The getter returns whatever GetSource_
		/// holds for that key, not a double.
		/// </summary>
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "ActualChildrenLength")]
		public System.Windows.Markup.MarkupExtension ActualChildrenLength_Source { get { return GetSource_(CollapsedAccordionVirtualizingPanel.ActualChildrenLengthProperty); } set { SetSource(CollapsedAccordionVirtualizingPanel.ActualChildrenLengthProperty, value); } }
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "AllowCollapseItems")]
		public bool AllowCollapseItems { get { return GetValue<bool>(CollapsedAccordionVirtualizingPanel.AllowCollapseItemsProperty, typeof(CollapsedAccordionVirtualizingPanel)); } set { SetValue(CollapsedAccordionVirtualizingPanel.AllowCollapseItemsProperty, value); } }
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "AllowCollapseItems")]
		public System.Windows.Markup.MarkupExtension AllowCollapseItems_Source { get { return GetSource_(CollapsedAccordionVirtualizingPanel.AllowCollapseItemsProperty); } set { SetSource(CollapsedAccordionVirtualizingPanel.AllowCollapseItemsProperty, value); } }
		/// <summary>
		/// StretchSingleChild follows the same value-plus-_Source layout as the two properties
		/// above.
		/// </summary>
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "StretchSingleChild")]
		public bool StretchSingleChild { get { return GetValue<bool>(CollapsedAccordionVirtualizingPanel.StretchSingleChildProperty, typeof(CollapsedAccordionVirtualizingPanel)); } set { SetValue(CollapsedAccordionVirtualizingPanel.StretchSingleChildProperty, value); } }
		[DXTypedStyleDescription(typeof(CollapsedAccordionVirtualizingPanel), "StretchSingleChild")]
		public System.Windows.Markup.MarkupExtension StretchSingleChild_Source { get { return GetSource_(CollapsedAccordionVirtualizingPanel.StretchSingleChildProperty); } set { SetSource(CollapsedAccordionVirtualizingPanel.StretchSingleChildProperty, value); } }
	}
}
