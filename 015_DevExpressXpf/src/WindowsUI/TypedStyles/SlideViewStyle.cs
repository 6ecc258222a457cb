/*
 * Builds SlideView styles on top of veItemsControlStyle. It covers back navigation (BackCommand,
 * BackCommandParameter, ShowBackButton), the view header (Header, HeaderTemplate), item headers
 * (ItemHeaderTemplate, ItemHeaderTemplateSelector), layout (ItemSpacing, Orientation) and
 * StickyHeaders. Every setting has two members keyed by the same SlideView dependency property
 * identifier. The typed member goes through the inherited GetValue<T>, with SlideView as owner
 * type, and through SetValue. The _Source member stores a MarkupExtension through SetSource and
 * returns it from GetSource_. Both members of a pair carry the same DXTypedStyleDescription name.
 * The class declares no fields, and every value is handed to the inherited accessors.
 */
namespace DevExpress.Xpf.WindowsUI.TypedStyles {
    using System;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class SlideViewStyle : veItemsControlStyle {
        /// <summary>
        /// Returns SlideView, the control type whose identifiers key every property below.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(SlideView);
        }
        [DXTypedStyleDescription(typeof(SlideView), "BackCommand")]
        public System.Windows.Input.ICommand BackCommand {
            get { return this.GetValue<System.Windows.Input.ICommand>(SlideView.BackCommandProperty, typeof(SlideView)); }
            set { SetValue(SlideView.BackCommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "BackCommand")]
        public MarkupExtension BackCommand_Source {
            get { return GetSource_(SlideView.BackCommandProperty); }
            set { SetSource(SlideView.BackCommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "BackCommandParameter")]
        public object BackCommandParameter {
            get { return this.GetValue<object>(SlideView.BackCommandParameterProperty, typeof(SlideView)); }
            set { SetValue(SlideView.BackCommandParameterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "BackCommandParameter")]
        public MarkupExtension BackCommandParameter_Source {
            get { return GetSource_(SlideView.BackCommandParameterProperty); }
            set { SetSource(SlideView.BackCommandParameterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "Header")]
        public object Header {
            get { return this.GetValue<object>(SlideView.HeaderProperty, typeof(SlideView)); }
            set { SetValue(SlideView.HeaderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "Header")]
        public MarkupExtension Header_Source {
            get { return GetSource_(SlideView.HeaderProperty); }
            set { SetSource(SlideView.HeaderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "HeaderTemplate")]
        public System.Windows.DataTemplate HeaderTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(SlideView.HeaderTemplateProperty, typeof(SlideView)); }
            set { SetValue(SlideView.HeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "HeaderTemplate")]
        public MarkupExtension HeaderTemplate_Source {
            get { return GetSource_(SlideView.HeaderTemplateProperty); }
            set { SetSource(SlideView.HeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ItemHeaderTemplate")]
        public System.Windows.DataTemplate ItemHeaderTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(SlideView.ItemHeaderTemplateProperty, typeof(SlideView)); }
            set { SetValue(SlideView.ItemHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ItemHeaderTemplate")]
        public MarkupExtension ItemHeaderTemplate_Source {
            get { return GetSource_(SlideView.ItemHeaderTemplateProperty); }
            set { SetSource(SlideView.ItemHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ItemHeaderTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ItemHeaderTemplateSelector {
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(SlideView.ItemHeaderTemplateSelectorProperty, typeof(SlideView)); }
            set { SetValue(SlideView.ItemHeaderTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ItemHeaderTemplateSelector")]
        public MarkupExtension ItemHeaderTemplateSelector_Source {
            get { return GetSource_(SlideView.ItemHeaderTemplateSelectorProperty); }
            set { SetSource(SlideView.ItemHeaderTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ItemSpacing")]
        public double ItemSpacing {
            get { return this.GetValue<double>(SlideView.ItemSpacingProperty, typeof(SlideView)); }
            set { SetValue(SlideView.ItemSpacingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ItemSpacing")]
        public MarkupExtension ItemSpacing_Source {
            get { return GetSource_(SlideView.ItemSpacingProperty); }
            set { SetSource(SlideView.ItemSpacingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "Orientation")]
        public System.Windows.Controls.Orientation Orientation {
            get { return this.GetValue<System.Windows.Controls.Orientation>(SlideView.OrientationProperty, typeof(SlideView)); }
            set { SetValue(SlideView.OrientationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "Orientation")]
        public MarkupExtension Orientation_Source {
            get { return GetSource_(SlideView.OrientationProperty); }
            set { SetSource(SlideView.OrientationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ShowBackButton")]
        public bool ShowBackButton {
            get { return this.GetValue<bool>(SlideView.ShowBackButtonProperty, typeof(SlideView)); }
            set { SetValue(SlideView.ShowBackButtonProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "ShowBackButton")]
        public MarkupExtension ShowBackButton_Source {
            get { return GetSource_(SlideView.ShowBackButtonProperty); }
            set { SetSource(SlideView.ShowBackButtonProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "StickyHeaders")]
        public bool StickyHeaders {
            get { return this.GetValue<bool>(SlideView.StickyHeadersProperty, typeof(SlideView)); }
            set { SetValue(SlideView.StickyHeadersProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SlideView), "StickyHeaders")]
        public MarkupExtension StickyHeaders_Source {
            get { return GetSource_(SlideView.StickyHeadersProperty); }
            set { SetSource(SlideView.StickyHeadersProperty, value); }
        }
    }
}
