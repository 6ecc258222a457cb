/*
 * Three key sets: range filter items add a range control client template and style, bound image
 * items have only a template and style, and tree view items add a tree list view template and
 * style.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum RangeItemThemeKeys {
        Template,
        ViewStyle,
        RangeControlClientTemplate,
        RangeControlClientStyle
    }

    public enum BoundImageItemThemeKeys {
        Template,
        ViewStyle,
    }

    public enum TreeViewItemThemeKeys {
        Template,
        ViewStyle,
        TreeListViewTemplate,
        TreeListViewStyle
    }
}
