/*
 * Trigger counterpart of OfficeDefaultBarItemDataTemplatesStyle, built on ControlTriggerExtension.
 * It exposes the same three DataTemplate properties, each read and written through GetValue and
 * SetValue with the OfficeDefaultBarItemDataTemplates dependency property of the same name. It has
 * no _Source forms and no GetTargetType override.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class OfficeDefaultBarItemDataTemplatesTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        /// <summary>
        /// Typed as DataTemplate, so C# code that assigns a value of any other type does not
        /// compile.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(OfficeDefaultBarItemDataTemplates), "CheckEditTemplate")]
        public System.Windows.DataTemplate CheckEditTemplate { get { return GetValue<System.Windows.DataTemplate>(OfficeDefaultBarItemDataTemplates.CheckEditTemplateProperty, typeof(OfficeDefaultBarItemDataTemplates)); } set { SetValue(OfficeDefaultBarItemDataTemplates.CheckEditTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(OfficeDefaultBarItemDataTemplates), "MarginBarItemContentTemplate")]
        public System.Windows.DataTemplate MarginBarItemContentTemplate { get { return GetValue<System.Windows.DataTemplate>(OfficeDefaultBarItemDataTemplates.MarginBarItemContentTemplateProperty, typeof(OfficeDefaultBarItemDataTemplates)); } set { SetValue(OfficeDefaultBarItemDataTemplates.MarginBarItemContentTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(OfficeDefaultBarItemDataTemplates), "PaperKindBarItemContentTemplate")]
        public System.Windows.DataTemplate PaperKindBarItemContentTemplate { get { return GetValue<System.Windows.DataTemplate>(OfficeDefaultBarItemDataTemplates.PaperKindBarItemContentTemplateProperty, typeof(OfficeDefaultBarItemDataTemplates)); } set { SetValue(OfficeDefaultBarItemDataTemplates.PaperKindBarItemContentTemplateProperty, value); } }
    }
}
