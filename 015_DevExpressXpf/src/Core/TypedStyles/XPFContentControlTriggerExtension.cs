/*
 * Adds no members; everything it offers is inherited from ContentControlTriggerExtension.
 */
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.TypedStyles {
    public class XPFContentControlTriggerExtension : ContentControlTriggerExtension {
    }
}
