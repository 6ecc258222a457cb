/*
 * Trigger extension that declares no members, so it offers only the conditions inherited from
 * veContentControlTriggerExtension.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class PageViewItemHeaderPresenterTriggerExtension : veContentControlTriggerExtension {
    }
}
