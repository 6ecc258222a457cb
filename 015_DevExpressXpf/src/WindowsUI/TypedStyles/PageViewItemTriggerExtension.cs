/*
 * Empty subclass of veHeaderedContentSelectorItemTriggerExtension, so it offers the Header,
 * HeaderStringFormat, HeaderTemplate and HeaderTemplateSelector conditions declared there.
 */
namespace DevExpress.Xpf.WindowsUI.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class PageViewItemTriggerExtension : veHeaderedContentSelectorItemTriggerExtension {
    }
}
