/*
 * Keys for grid item theme resources: view templates and styles, column templates for default,
 * hidden, delta, sparkline, start-end sparkline and hyperlink columns, and default and
 * format-condition colours.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum GridItemThemeKeys {
        Template,
        ViewStyle,
        GridViewTemplate,
        GridViewStyle,
        DefaultBackgroundColor,
        DeltaTemplate,
        SparklineTemplate,
        StartEndSparklineTemplate,
        DefaultDashboardColumnTemplate,
        HiddenColumnTemplate,
        HyperlinkColumnTemplate,
        DataTemplateHiddenColumn,
        DataTemplateDeltaColumn,
        DataTemplateSparklineColumn,
        DataTemplateStartEndSparklineColumn,
        DataTemplateHyperlinkColumn,
        FormatConditionWhiteColor
    }
}
