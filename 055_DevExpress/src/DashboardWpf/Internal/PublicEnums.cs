namespace DevExpress.DashboardWpf.Internal {
    /// <summary>
    /// Values are explicit, so reordering or inserting members keeps each existing kind's number; a
    /// new kind needs the next free value rather than a reused one.
    /// </summary>
    public enum DashboardItemType {
        Grid = 0,
        ScatterChart = 1,
        Group = 2,
        TreeView = 3,
        ListBox = 4,
        Combobox = 5,
        Map = 6,
        Treemap = 7,
        BoundImage = 8,
        Image = 9,
        Pivot = 10,
        Card = 11,
        Gauge = 12,
        Pie = 13,
        RangeFilter = 14,
        Chart = 15,
        Text = 16,
        Custom = 17,
        // The names the dashboard view-models of 051 (a later version of these items) give the same kinds: they share their values.
        Scatter = ScatterChart,
        ComboBox = Combobox,
        TextBox = Text,
        CustomItem = Custom
    }

    /// <summary>
    /// No explicit values, so the numeric value follows declaration order; inserting a member
    /// shifts every later one.
    /// </summary>
    public enum ChartSeriesType {
        Bar,
        StackedBar,
        FullStackedBar,
        Point,
        Line,
        StackedLine,
        FullStackedLine,
        StepLine,
        Spline,
        Area,
        StackedArea,
        FullStackedArea,
        StepArea,
        SplineArea,
        StackedSplineArea,
        FullStackedSplineArea,
        SideBySideRangeBar,
        RangeArea,
        Weighted,
        HighLowClose,
        CandleStick,
        Stock,
        Pie,
        Donut,
    }

    /// <summary>
    /// Each view type pairs by name with a ViewType...Template key in GaugeItemThemeKeys; adding
    /// one here needs a matching template key.
    /// </summary>
    public enum GaugeViewType {
        CircularFull,
        CircularHalf,
        CircularQuarterRight,
        CircularQuarterLeft,
        CircularThreeFourth,
        LinearHorizontal,
        LinearVertical,
        // The names the gauge view-models of 051 (a later version of these items) use: two new kinds, the others are these kinds
        // under their later names (same values).
        Circular,
        Semicircle45deg,
        FullCircular = CircularFull,
        SemiCircular = CircularHalf,
        ThreeFourthsCircular = CircularThreeFourth,
        HorizontalBullet = LinearHorizontal,
        VerticalBullet = LinearVertical
    }

    /// <summary>
    /// Each layer type pairs by name with a ...LayerTemplate key in MapItemThemeKeys.
    /// </summary>
    public enum MapLayerType {
        Dashboards,
        GeoPoint,
        ClusteredGeoPoint,
        Bubble,
        Pie
    }

    /// <summary>
    /// Each legend type pairs by name with a ...LegendTemplate key in MapItemThemeKeys.
    /// </summary>
    public enum MapLegendType {
        DashboardColorList,
        DashboardColorScale,
        BubbleColorList,
        BubbleColorScale,
        BubbleSize,
        PieColorList,
        PieColorScale,
        PieSize
    }

    public enum IndicatorType {
        None,
        UpArrow,
        DownArrow,
        Warning
    }
}
