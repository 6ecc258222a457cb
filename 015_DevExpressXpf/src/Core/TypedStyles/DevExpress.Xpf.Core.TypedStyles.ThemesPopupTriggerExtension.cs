/*
 * Trigger extension for ThemesPopup that adds nothing to PopupTriggerExtension.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System.Windows.Controls.Primitives;
    using System.Windows.Controls.Primitives.TypedStyles;

    public class ThemesPopupTriggerExtension : PopupTriggerExtension {
    }
}
