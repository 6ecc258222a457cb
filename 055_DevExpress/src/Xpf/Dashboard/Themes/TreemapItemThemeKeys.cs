/*
 * Keys for the template and view style of the treemap item.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum TreemapItemThemeKeys {
        Template,
        ViewStyle
    }
}
