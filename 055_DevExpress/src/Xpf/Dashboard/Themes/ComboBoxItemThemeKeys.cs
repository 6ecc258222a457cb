/*
 * Keys for the template and view style of combo box items and list box items.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum ComboBoxItemThemeKeys {
        Template,
        ViewStyle
    }

    public enum ListBoxItemThemeKeys {
        Template,
        ViewStyle
    }
}
