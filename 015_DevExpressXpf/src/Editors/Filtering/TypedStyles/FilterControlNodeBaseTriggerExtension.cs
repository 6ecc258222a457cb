/*
 * Empty ControlTriggerExtension subclass; the clause and group node trigger extensions derive from
 * it.
 */
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlNodeBaseTriggerExtension : ControlTriggerExtension {
    }
}
