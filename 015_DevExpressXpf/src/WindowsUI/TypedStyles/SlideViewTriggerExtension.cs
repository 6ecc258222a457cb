/*
 * Lets triggers test SlideView's back-navigation, header, item-header, spacing, orientation and
 * sticky-header settings, beyond what veItemsControlTriggerExtension provides. Every property is a
 * typed pass-through. The getter calls the inherited GetValue<T> with the SlideView identifier and
 * typeof(SlideView), and the setter calls SetValue with that identifier. The ten properties match
 * the typed members of SlideViewStyle one for one and use the same keys. No _Source members are
 * declared, so only literal values can be given here.
 */
namespace DevExpress.Xpf.WindowsUI.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class SlideViewTriggerExtension : veItemsControlTriggerExtension {
        [DXTypedStyleDescription(typeof(SlideView), "BackCommand")]
        public System.Windows.Input.ICommand BackCommand {
            get { return this.GetValue<System.Windows.Input.ICommand>(SlideView.BackCommandProperty, typeof(SlideView)); }
            set { SetValue(SlideView.BackCommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "BackCommandParameter")]
        public object BackCommandParameter {
            get { return this.GetValue<object>(SlideView.BackCommandParameterProperty, typeof(SlideView)); }
            set { SetValue(SlideView.BackCommandParameterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "Header")]
        public object Header {
            get { return this.GetValue<object>(SlideView.HeaderProperty, typeof(SlideView)); }
            set { SetValue(SlideView.HeaderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "HeaderTemplate")]
        public System.Windows.DataTemplate HeaderTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(SlideView.HeaderTemplateProperty, typeof(SlideView)); }
            set { SetValue(SlideView.HeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ItemHeaderTemplate")]
        public System.Windows.DataTemplate ItemHeaderTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(SlideView.ItemHeaderTemplateProperty, typeof(SlideView)); }
            set { SetValue(SlideView.ItemHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ItemHeaderTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ItemHeaderTemplateSelector {
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(SlideView.ItemHeaderTemplateSelectorProperty, typeof(SlideView)); }
            set { SetValue(SlideView.ItemHeaderTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ItemSpacing")]
        public double ItemSpacing {
            get { return this.GetValue<double>(SlideView.ItemSpacingProperty, typeof(SlideView)); }
            set { SetValue(SlideView.ItemSpacingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "Orientation")]
        public System.Windows.Controls.Orientation Orientation {
            get { return this.GetValue<System.Windows.Controls.Orientation>(SlideView.OrientationProperty, typeof(SlideView)); }
            set { SetValue(SlideView.OrientationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ShowBackButton")]
        public bool ShowBackButton {
            get { return this.GetValue<bool>(SlideView.ShowBackButtonProperty, typeof(SlideView)); }
            set { SetValue(SlideView.ShowBackButtonProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "StickyHeaders")]
        public bool StickyHeaders {
            get { return this.GetValue<bool>(SlideView.StickyHeadersProperty, typeof(SlideView)); }
            set { SetValue(SlideView.StickyHeadersProperty, value); }
        }
    }
}
