/*
 * Adds nothing to DXExpanderTriggerExtension; it inherits every DXExpander property accessor
 * unchanged under its own type name.
 */
using System.Windows;
using DevExpress.Xpf.Accordion.Native;
using DevExpress.Xpf.Accordion.Native.TypedStyles;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Accordion.Native.TypedStyles {
    public class AccordionExpanderTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DXExpanderTriggerExtension {
        public AccordionExpanderTriggerExtension() {}
    }
}
