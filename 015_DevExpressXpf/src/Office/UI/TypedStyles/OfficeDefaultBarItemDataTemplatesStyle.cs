/*
 * Gives a control style typed access to three DataTemplate properties of
 * OfficeDefaultBarItemDataTemplates: CheckEditTemplate, MarginBarItemContentTemplate and
 * PaperKindBarItemContentTemplate. Each template can be set directly as a DataTemplate through
 * GetValue and SetValue. It can also be supplied by a MarkupExtension, such as a resource
 * reference, through the matching _Source property, which calls GetSource_ and SetSource on the
 * same dependency property. The class builds on ControlStyle, which supplies the control-level
 * properties, and GetTargetType ties it to OfficeDefaultBarItemDataTemplates.
 */
using System;

namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class OfficeDefaultBarItemDataTemplatesStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        /// <summary>
        /// Returns OfficeDefaultBarItemDataTemplates, the owner type also passed to each GetValue
        /// call in this class.
        /// </summary>
        protected override Type GetTargetType() { return typeof(OfficeDefaultBarItemDataTemplates); }
        /// <summary>
        /// A DataTemplate assigned here and a MarkupExtension assigned to CheckEditTemplate_Source
        /// both go to CheckEditTemplateProperty, so the two forms describe one property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(OfficeDefaultBarItemDataTemplates), "CheckEditTemplate")]
        public System.Windows.DataTemplate CheckEditTemplate { get { return GetValue<System.Windows.DataTemplate>(OfficeDefaultBarItemDataTemplates.CheckEditTemplateProperty, typeof(OfficeDefaultBarItemDataTemplates)); } set { SetValue(OfficeDefaultBarItemDataTemplates.CheckEditTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(OfficeDefaultBarItemDataTemplates), "CheckEditTemplate")]
        public System.Windows.Markup.MarkupExtension CheckEditTemplate_Source { get { return GetSource_(OfficeDefaultBarItemDataTemplates.CheckEditTemplateProperty); } set { SetSource(OfficeDefaultBarItemDataTemplates.CheckEditTemplateProperty, value); } }
        /// <summary>
        /// MarginBarItemContentTemplate and PaperKindBarItemContentTemplate follow the same value
        /// and _Source pattern, each with its own dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(OfficeDefaultBarItemDataTemplates), "MarginBarItemContentTemplate")]
        public System.Windows.DataTemplate MarginBarItemContentTemplate { get { return GetValue<System.Windows.DataTemplate>(OfficeDefaultBarItemDataTemplates.MarginBarItemContentTemplateProperty, typeof(OfficeDefaultBarItemDataTemplates)); } set { SetValue(OfficeDefaultBarItemDataTemplates.MarginBarItemContentTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(OfficeDefaultBarItemDataTemplates), "MarginBarItemContentTemplate")]
        public System.Windows.Markup.MarkupExtension MarginBarItemContentTemplate_Source { get { return GetSource_(OfficeDefaultBarItemDataTemplates.MarginBarItemContentTemplateProperty); } set { SetSource(OfficeDefaultBarItemDataTemplates.MarginBarItemContentTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(OfficeDefaultBarItemDataTemplates), "PaperKindBarItemContentTemplate")]
        public System.Windows.DataTemplate PaperKindBarItemContentTemplate { get { return GetValue<System.Windows.DataTemplate>(OfficeDefaultBarItemDataTemplates.PaperKindBarItemContentTemplateProperty, typeof(OfficeDefaultBarItemDataTemplates)); } set { SetValue(OfficeDefaultBarItemDataTemplates.PaperKindBarItemContentTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(OfficeDefaultBarItemDataTemplates), "PaperKindBarItemContentTemplate")]
        public System.Windows.Markup.MarkupExtension PaperKindBarItemContentTemplate_Source { get { return GetSource_(OfficeDefaultBarItemDataTemplates.PaperKindBarItemContentTemplateProperty); } set { SetSource(OfficeDefaultBarItemDataTemplates.PaperKindBarItemContentTemplateProperty, value); } }
    }
}
