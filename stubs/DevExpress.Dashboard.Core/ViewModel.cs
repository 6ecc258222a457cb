// Stand-in for the dashboard engine's item view models: plain descriptions of how each dashboard item is shown.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class BoundImageDashboardItemViewModel : DashboardItemViewModel { }
    public class BubbleMapDashboardItemViewModel : DashboardItemViewModel { }
    public partial class CardLayoutViewModel { }
    public partial class CardRowViewModel { }
    public partial class ChartAxisViewModel { }
    public partial class ChartDashboardItemViewModel : DashboardItemViewModel { }
    public partial class ChartLegendViewModel { }
    public enum ChartSelectionModeViewModel { Arguments, ArgumentsAndSeries, Item, Series }
    public class ChartSeriesConfiguratorCache { }
    public partial class ChartSeriesTemplateViewModel { }
    public enum ChartSeriesViewModelType { Bar, Bubble, FullStackedArea, FullStackedBar, FullStackedGanttBar, GanttBar, Line, Pie, Point, Radar, SplineLine, StackedGanttBar, StepLine, Stock }
    public partial class ChartViewerDataControllerBase { }
    public class ChoroplethMapDashboardItemViewModel : DashboardItemViewModel { }
    public partial class DashboardParameterViewModel { }
    public partial class DashboardTitleViewModel { }
    public class DataFilterCollection { }
    public partial class GaugeDashboardItemViewModel : DashboardItemViewModel { }
    public class GaugeData { }
    public partial class GaugeViewModel { }
    public class GeoPointMapDashboardItemViewModel : DashboardItemViewModel { }
    public class GridColumnTotalViewModel { }
    public class GridColumnViewModel { }
    public class GridDashboardItemViewModel : DashboardItemViewModel { }
    public partial class GridFormatRuleModel { }
    public partial class ImageDashboardItemViewModel : DashboardItemViewModel { }
    public enum KpiElementDataItemType { Delta }
    public class KpiViewerElementData { }
    public partial class MapColorizerViewModel { }
    public class MapDashboardItemViewModel : DashboardItemViewModel { }
    public class MapDeltaColorizerViewModel { }
    public class MapValueColorizerViewModel { }
    public partial class NumericFormatViewModel { }
    public class ParameterValueViewModel { }
    public partial class PieDashboardItemViewModel : DashboardItemViewModel { }
    public class PieMapDashboardItemViewModel : DashboardItemViewModel { }
    public class PivotColumnViewModel { }
    public class PivotDashboardItemViewModel : DashboardItemViewModel { }
    public partial class RangeFilterArgumentViewModel { }
    public partial class RangeFilterDashboardItemViewModel : DashboardItemViewModel { }
    public partial class RowElementViewModel { }
    public partial class ScatterChartDashboardItemViewModel : ChartDashboardItemViewModel { }
    public partial class SparklineOptionsViewModel { }
    public class StyleSettingsModel { }
    public partial class TextBoxDashboardItemViewModel : DashboardItemViewModel { }
    public class TooltipDataItemViewModel { }
    public partial class TreemapDashboardItemViewModel : DashboardItemViewModel { }
    public partial class ValueFormatViewModel { }
}
