/*
 * Trigger extension for AccordionView that extends the TreeView one with two AccordionView
 * dependency properties as typed trigger values.
 */
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Accordion.TypedStyles {
    public class AccordionViewTriggerExtension : TreeViewTriggerExtension {
        /// <summary>
        /// Object-valued condition typed as AccordionControl. GetValue is asked for that type under
        /// AccordionView's Accordion property key.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionView), "Accordion")]
        public AccordionControl Accordion { get { return GetValue<AccordionControl>(AccordionView.AccordionProperty, typeof(AccordionView)); } set { SetValue(AccordionView.AccordionProperty, value); } }
        [DXTypedStyleDescription(typeof(AccordionView), "IsSingleRootItemViewMode")]
        public bool IsSingleRootItemViewMode { get { return GetValue<bool>(AccordionView.IsSingleRootItemViewModeProperty, typeof(AccordionView)); } set { SetValue(AccordionView.IsSingleRootItemViewModeProperty, value); } }
    }
}
