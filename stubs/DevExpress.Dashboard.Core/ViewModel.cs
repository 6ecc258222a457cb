// Stand-in for the dashboard engine's item view models: plain descriptions of how each dashboard item is shown.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class BoundImageDashboardItemViewModel : DashboardItemViewModel { }
    public class BubbleMapDashboardItemViewModel : DashboardItemViewModel { }
    public class CardLayoutViewModel { }
    public class CardRowViewModel { }
    public class ChartAxisViewModel { }
    public class ChartDashboardItemViewModel : DashboardItemViewModel { }
    public class ChartLegendViewModel { }
    public enum ChartSelectionModeViewModel { Arguments, ArgumentsAndSeries, Item, Series }
    public class ChartSeriesConfiguratorCache { }
    public class ChartSeriesTemplateViewModel { }
    public enum ChartSeriesViewModelType { Bar, Bubble, FullStackedArea, FullStackedBar, FullStackedGanttBar, GanttBar, Line, Pie, Point, Radar, SplineLine, StackedGanttBar, StepLine, Stock }
    public partial class ChartViewerDataControllerBase { }
    public class ChoroplethMapDashboardItemViewModel : DashboardItemViewModel { }
    public partial class DashboardParameterViewModel { }
    public partial class DashboardTitleViewModel { }
    public class DataFilterCollection { }
    public class GaugeDashboardItemViewModel : DashboardItemViewModel { }
    public class GaugeData { }
    public class GaugeViewModel { }
    public class GeoPointMapDashboardItemViewModel : DashboardItemViewModel { }
    public class GridColumnTotalViewModel { }
    public class GridColumnViewModel { }
    public class GridDashboardItemViewModel : DashboardItemViewModel { }
    public partial class GridFormatRuleModel { }
    public partial class ImageDashboardItemViewModel : DashboardItemViewModel { }
    public enum KpiElementDataItemType { Delta }
    public class KpiViewerElementData { }
    public class MapColorizerViewModel { }
    public class MapDashboardItemViewModel : DashboardItemViewModel { }
    public class MapDeltaColorizerViewModel { }
    public class MapValueColorizerViewModel { }
    public class NumericFormatViewModel { }
    public class ParameterValueViewModel { }
    public class PieDashboardItemViewModel : DashboardItemViewModel { }
    public class PieMapDashboardItemViewModel : DashboardItemViewModel { }
    public class PivotColumnViewModel { }
    public class PivotDashboardItemViewModel : DashboardItemViewModel { }
    public class RangeFilterArgumentViewModel { }
    public class RangeFilterDashboardItemViewModel : DashboardItemViewModel { }
    public class RowElementViewModel { }
    public class ScatterChartDashboardItemViewModel : DashboardItemViewModel { }
    public class SparklineOptionsViewModel { }
    public class StyleSettingsModel { }
    public partial class TextBoxDashboardItemViewModel : DashboardItemViewModel { }
    public class TooltipDataItemViewModel { }
    public class TreemapDashboardItemViewModel : DashboardItemViewModel { }
    public class ValueFormatViewModel { }
}
