/*
 * Empty FilterControlNodeBaseTriggerExtension subclass; group nodes add no trigger properties.
 */
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlGroupNodeTriggerExtension : FilterControlNodeBaseTriggerExtension {
    }
}
