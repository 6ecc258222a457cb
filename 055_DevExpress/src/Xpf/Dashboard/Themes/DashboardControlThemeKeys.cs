/*
 * Keys for control-wide theme resources: templates for the control, parameters and export, the
 * background, title and subtitle text settings, and brushes for format-condition bars.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum DashboardControlThemeKeys {
        Template,
        ParametersTemplate,
        ExportTemplate,
        Background,
        MasterFilterIconColor,
        IsDarkTheme,
        FormatConditionBarDrawAxisBrush,
        TitleStyle,
        TitleForeground,
        TitleFontSize,
        TitleFontWeight,
        SubTitleForeground,
        SubTitleFontSize,
        SubTitleFontWeight,
        BarZeroLineBrush
    }
}
