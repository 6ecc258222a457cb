/*
 * Trigger extension for DXListBox that adds nothing to ListBoxTriggerExtension.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;

    public class DXListBoxTriggerExtension : ListBoxTriggerExtension {
    }
}
