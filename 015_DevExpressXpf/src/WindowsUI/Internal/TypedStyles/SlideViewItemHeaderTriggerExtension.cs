/*
 * Gives triggers typed access to SlideViewItemHeader's InteractiveHeaderTemplate,
 * IsHeaderInteractive and IsSticky, beyond what veContentControlTriggerExtension offers. Every
 * accessor routes through the inherited GetValue<T> with SlideViewItemHeader as owner type, and
 * through SetValue keyed by the same identifier. Unlike SlideViewItemHeaderStyle, it declares no
 * _Source counterparts.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class SlideViewItemHeaderTriggerExtension : veContentControlTriggerExtension {
        [DXTypedStyleDescription(typeof(SlideViewItemHeader), "InteractiveHeaderTemplate")]
        public System.Windows.DataTemplate InteractiveHeaderTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(SlideViewItemHeader.InteractiveHeaderTemplateProperty, typeof(SlideViewItemHeader)); }
            set { SetValue(SlideViewItemHeader.InteractiveHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItemHeader), "IsHeaderInteractive")]
        public bool IsHeaderInteractive {
            get { return this.GetValue<bool>(SlideViewItemHeader.IsHeaderInteractiveProperty, typeof(SlideViewItemHeader)); }
            set { SetValue(SlideViewItemHeader.IsHeaderInteractiveProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItemHeader), "IsSticky")]
        public bool IsSticky {
            get { return this.GetValue<bool>(SlideViewItemHeader.IsStickyProperty, typeof(SlideViewItemHeader)); }
            set { SetValue(SlideViewItemHeader.IsStickyProperty, value); }
        }
    }
}
