/*
 * Keys for pie item theme resources: the item template and style, the point presenter, chart style
 * and templates, and highlight and corner settings.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum PieItemThemeKeys {
        Template,
        ViewStyle,
        PiePointPresenterTemplate,
        ChartStyle,
        ChartDiagramTemplate,
        ChartCrosshairOptionsTemplate,
        PieHighlightedBackgroundBrush,
        PieHighlightedBorderBrush,
        PieBackgroundCornerRadius,
    }
}
