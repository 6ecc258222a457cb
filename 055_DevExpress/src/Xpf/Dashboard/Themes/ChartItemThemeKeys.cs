/*
 * Enumerates the keys for chart item theme resources: the item template and style, diagram, axis
 * and legend templates and styles, and one template key per series kind. Members take implicit
 * values counting up from zero, so inserting one mid-list renumbers every later key for any code
 * that stores or compares the numbers.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum ChartItemThemeKeys {
        Template,
        ViewStyle,
        SeriesStyle,
        DiagramTemplate,
        DiagramStyle,
        AxisXTemplate,
        AxisXStyle,
        SecondaryAxisYTemplate,
        SecondaryAxisYStyle,
        LegendTemplate,
        LegendStyle,
        BarSeriesTemplate,
        StackedBarSeriesTemplate,
        FullStackedBarSeriesTemplate,
        PointSeriesTemplate,
        LineSeriesTemplate,
        StackedLineSeriesTemplate,
        FullStackedLineSeriesTemplate,
        StepLineSeriesTemplate,
        SplineSeriesTemplate,
        AreaSeriesTemplate,
        StackedAreaSeriesTemplate,
        FullStackedAreaSeriesTemplate,
        StepAreaSeriesTemplate,
        SplineAreaSeriesTemplate,
        StackedSplineAreaSeriesTemplate,
        FullStackedSplineAreaSeriesTemplate,
        RangeAreaSeriesTemplate,
        RangeBarSeriesTemplate,
        BubbleSeriesTemplate,
        StockSeriesTemplate,
        CandleStickTemplate
    }
}
