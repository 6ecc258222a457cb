/*
 * Keys for the pivot item's template, view style, default background colour and cell background.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum PivotItemThemeKeys {
        Template,
        ViewStyle,
        DefaultBackgroundColor,
        CellBackground
    }
}
