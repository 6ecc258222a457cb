// Stand-in for the dashboard engine's item view models: plain descriptions of how each dashboard item is shown.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardCommon.ViewModel {
    public class BoundImageDashboardItemViewModel { }
    public class BubbleMapDashboardItemViewModel { }
    public class CardLayoutViewModel { }
    public class CardRowViewModel { }
    public class ChartAxisViewModel { }
    public class ChartDashboardItemViewModel { }
    public class ChartLegendViewModel { }
    public enum ChartSelectionModeViewModel { Arguments, ArgumentsAndSeries, Item, Series }
    public class ChartSeriesConfiguratorCache { }
    public class ChartSeriesTemplateViewModel { }
    public enum ChartSeriesViewModelType { Bar, Bubble, FullStackedArea, FullStackedBar, FullStackedGanttBar, GanttBar, Line, Pie, Point, Radar, SplineLine, StackedGanttBar, StepLine, Stock }
    public class ChartViewerDataControllerBase { }
    public class ChoroplethMapDashboardItemViewModel { }
    public class DashboardItemViewModel { }
    public class DashboardParameterViewModel { }
    public class DashboardTitleViewModel { }
    public class DataFilterCollection { }
    public class GaugeDashboardItemViewModel { }
    public class GaugeData { }
    public class GaugeViewModel { }
    public class GeoPointMapDashboardItemViewModel { }
    public class GridColumnTotalViewModel { }
    public class GridColumnViewModel { }
    public class GridDashboardItemViewModel { }
    public class GridFormatRuleModel { }
    public class ImageDashboardItemViewModel { }
    public enum KpiElementDataItemType { Delta }
    public class KpiViewerElementData { }
    public class MapColorizerViewModel { }
    public class MapDashboardItemViewModel { }
    public class MapDeltaColorizerViewModel { }
    public class MapValueColorizerViewModel { }
    public class NumericFormatViewModel { }
    public class ParameterValueViewModel { }
    public class PieDashboardItemViewModel { }
    public class PieMapDashboardItemViewModel { }
    public class PivotColumnViewModel { }
    public class PivotDashboardItemViewModel { }
    public class RangeFilterArgumentViewModel { }
    public class RangeFilterDashboardItemViewModel { }
    public class RowElementViewModel { }
    public class ScatterChartDashboardItemViewModel { }
    public class SparklineOptionsViewModel { }
    public class StyleSettingsModel { }
    public class TextBoxDashboardItemViewModel { }
    public class TooltipDataItemViewModel { }
    public class TreeViewDashboardItemViewModel { }
    public class TreemapDashboardItemViewModel { }
    public class ValueFormatViewModel { }
}
