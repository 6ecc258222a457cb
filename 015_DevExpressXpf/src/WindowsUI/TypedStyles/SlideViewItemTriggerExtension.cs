/*
 * Offers trigger conditions on SlideViewItem's Command, CommandParameter, CommandTarget,
 * InteractiveHeaderTemplate and IsHeaderInteractive, in addition to those of
 * veHeaderedContentControlTriggerExtension. Each property is a thin typed wrapper. The getter
 * calls the inherited GetValue<T> with the SlideViewItem identifier and owner type, and the setter
 * calls SetValue with the same identifier. It mirrors the typed members of SlideViewItemStyle but
 * declares no _Source members and no instance state.
 */
namespace DevExpress.Xpf.WindowsUI.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class SlideViewItemTriggerExtension : veHeaderedContentControlTriggerExtension {
        [DXTypedStyleDescription(typeof(SlideViewItem), "Command")]
        public System.Windows.Input.ICommand Command {
            get { return this.GetValue<System.Windows.Input.ICommand>(SlideViewItem.CommandProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.CommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "CommandParameter")]
        public object CommandParameter {
            get { return this.GetValue<object>(SlideViewItem.CommandParameterProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.CommandParameterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "CommandTarget")]
        public System.Windows.IInputElement CommandTarget {
            get { return this.GetValue<System.Windows.IInputElement>(SlideViewItem.CommandTargetProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.CommandTargetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "InteractiveHeaderTemplate")]
        public System.Windows.DataTemplate InteractiveHeaderTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(SlideViewItem.InteractiveHeaderTemplateProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.InteractiveHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "IsHeaderInteractive")]
        public bool IsHeaderInteractive {
            get { return this.GetValue<bool>(SlideViewItem.IsHeaderInteractiveProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.IsHeaderInteractiveProperty, value); }
        }
    }
}
