/*
 * Builds SlideViewItem styles on top of veHeaderedContentControlStyle. It adds command wiring
 * (Command, CommandParameter, CommandTarget) and two header settings (InteractiveHeaderTemplate,
 * IsHeaderInteractive). Each setting is exposed twice, and both members use the same dependency
 * property identifier. The typed member reads with GetValue<T>, using SlideViewItem as owner type,
 * and writes with SetValue. The _Source member holds a MarkupExtension through GetSource_ and
 * SetSource. Paired members share one DXTypedStyleDescription name, so renaming one means updating
 * the attribute string too. The header keys are read from SlideViewItem's static fields, not from
 * SlideViewItemHeader's.
 */
namespace DevExpress.Xpf.WindowsUI.TypedStyles {
    using System;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class SlideViewItemStyle : veHeaderedContentControlStyle {
        protected override Type GetTargetType() {
            return typeof(SlideViewItem);
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "Command")]
        public System.Windows.Input.ICommand Command {
            get { return this.GetValue<System.Windows.Input.ICommand>(SlideViewItem.CommandProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.CommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "Command")]
        public MarkupExtension Command_Source {
            get { return GetSource_(SlideViewItem.CommandProperty); }
            set { SetSource(SlideViewItem.CommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "CommandParameter")]
        public object CommandParameter {
            get { return this.GetValue<object>(SlideViewItem.CommandParameterProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.CommandParameterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "CommandParameter")]
        public MarkupExtension CommandParameter_Source {
            get { return GetSource_(SlideViewItem.CommandParameterProperty); }
            set { SetSource(SlideViewItem.CommandParameterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "CommandTarget")]
        public System.Windows.IInputElement CommandTarget {
            get { return this.GetValue<System.Windows.IInputElement>(SlideViewItem.CommandTargetProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.CommandTargetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "CommandTarget")]
        public MarkupExtension CommandTarget_Source {
            get { return GetSource_(SlideViewItem.CommandTargetProperty); }
            set { SetSource(SlideViewItem.CommandTargetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "InteractiveHeaderTemplate")]
        public System.Windows.DataTemplate InteractiveHeaderTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(SlideViewItem.InteractiveHeaderTemplateProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.InteractiveHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "InteractiveHeaderTemplate")]
        public MarkupExtension InteractiveHeaderTemplate_Source {
            get { return GetSource_(SlideViewItem.InteractiveHeaderTemplateProperty); }
            set { SetSource(SlideViewItem.InteractiveHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "IsHeaderInteractive")]
        public bool IsHeaderInteractive {
            get { return this.GetValue<bool>(SlideViewItem.IsHeaderInteractiveProperty, typeof(SlideViewItem)); }
            set { SetValue(SlideViewItem.IsHeaderInteractiveProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideViewItem), "IsHeaderInteractive")]
        public MarkupExtension IsHeaderInteractive_Source {
            get { return GetSource_(SlideViewItem.IsHeaderInteractiveProperty); }
            set { SetSource(SlideViewItem.IsHeaderInteractiveProperty, value); }
        }
    }
}
