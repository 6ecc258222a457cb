/*
 * Empty ItemsControlTriggerExtension subclass; every member is inherited unchanged.
 */
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class AdditionalOperandsItemsControlTriggerExtension : ItemsControlTriggerExtension {
    }
}
