/*
 * Keys for the template and view style of the image item.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum ImageItemThemeKeys {
        Template,
        ViewStyle
    }
}
