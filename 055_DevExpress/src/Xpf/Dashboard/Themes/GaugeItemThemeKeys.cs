/*
 * Keys for gauge item theme resources: the item template and styles, and a view-type template
 * selector with one template per view type. Those templates are named after the first seven
 * members of GaugeViewType. The set also covers circular and linear control templates, and
 * highlight, caption and corner-radius settings.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum GaugeItemThemeKeys {
        Template,
        ViewStyle,
        ItemContainerStyle,

        ViewTypeTemplateSelector,
        ViewTypeCircularFullTemplate,
        ViewTypeCircularHalfTemplate,
        ViewTypeCircularQuarterRightTemplate,
        ViewTypeCircularQuarterLeftTemplate,
        ViewTypeCircularThreeFourthTemplate,
        ViewTypeLinearHorizontalTemplate,
        ViewTypeLinearVerticalTemplate,

        CircularGaugeControlTemplate,
        LinearGaugeControlTemplate,

        GaugeHighlightedBackgroundBrush,
        GaugeHighlightedBorderBrush,
        GaugeCaptionForeground,
        GaugeSubCaptionForeground,
        GaugeCaptionFontSize,
        GaugeSubCaptionFontSize,
        GaugeBackgroundCornerRadius
    }
}
