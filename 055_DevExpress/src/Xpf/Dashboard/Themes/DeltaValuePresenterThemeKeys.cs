/*
 * Keys for the delta presenter's template and its good, bad, warning and neutral foregrounds.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum DeltaValuePresenterThemeKeys {
        Template,
        GoodForeground,
        BadForeground,
        WarningForeground,
        NeutralForeground,
    }
}
