/*
 * Keys for the template and view style of the text box item.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum TextBoxItemThemeKeys {
        Template,
        ViewStyle,
    }
}
