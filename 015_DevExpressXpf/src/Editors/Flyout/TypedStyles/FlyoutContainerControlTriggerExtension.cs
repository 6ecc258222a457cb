/*
 * Empty ContentControlTriggerExtension subclass; every member is inherited unchanged.
 */
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Flyout.TypedStyles {
    public class FlyoutContainerControlTriggerExtension : ContentControlTriggerExtension {
    }
}
