/*
 * Empty BorderTriggerExtension subclass; every member comes from the base unchanged.
 */
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Native.TypedStyles {
    public class TestBorderTriggerExtension : BorderTriggerExtension {
    }
}
