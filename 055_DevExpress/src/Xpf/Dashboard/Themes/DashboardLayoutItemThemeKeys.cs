/*
 * Keys for a dashboard layout item's theme resources: its templates, border, background, wait
 * indicator and caption text settings.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum DashboardLayoutItemThemeKeys {
        Template,
        CaptionTemplate,
        Background,
        BorderBrush,
        BorderThickness,
        CaptionBackground,
        WaitIndicatorForeground,
        CaptionForeground,
        CaptionFontSize,
        CaptionFontWeight
    }    
}
