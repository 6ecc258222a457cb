/*
 * Empty UserControlTriggerExtension subclass; every member is inherited unchanged.
 */
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Native.TypedStyles {
    public class TestInplaceContainerTriggerExtension : UserControlTriggerExtension {
    }
}
