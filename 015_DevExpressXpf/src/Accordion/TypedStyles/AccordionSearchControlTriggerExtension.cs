/*
 * Adds nothing to SearchControlTriggerExtension; the explicit constructor only chains to the base
 * constructor.
 */
using DevExpress.Xpf.Editors.TypedStyles;

namespace DevExpress.Xpf.Accordion.TypedStyles {
    public class AccordionSearchControlTriggerExtension : SearchControlTriggerExtension {

        public AccordionSearchControlTriggerExtension()
            : base() {
        }
    }

}
