// Stand-in for the dashboard engine's item view models: plain descriptions of how each dashboard item is shown.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class BoundImageDashboardItemViewModel : DashboardItemViewModel { }
    public partial class BubbleMapDashboardItemViewModel : GeoPointMapDashboardItemViewModelBase { }
    public partial class CardLayoutViewModel { }
    public partial class CardRowViewModel { }
    public partial class ChartAxisViewModel { }
    public partial class ChartDashboardItemViewModel : DashboardItemViewModel { }
    public partial class ChartLegendViewModel { }
    public enum ChartSelectionModeViewModel { Arguments, ArgumentsAndSeries, Item, Series }
    public partial class ChartSeriesConfiguratorCache { }
    public partial class ChartSeriesTemplateViewModel { }
    public enum ChartSeriesViewModelType { Bar, Bubble, FullStackedArea, FullStackedBar, FullStackedGanttBar, GanttBar, Line, Pie, Point, Radar, SplineLine, StackedGanttBar, StepLine, Stock }
    public partial class ChartViewerDataControllerBase { }
    public partial class ChoroplethMapDashboardItemViewModel : MapDashboardItemViewModel { }
    public partial class DashboardParameterViewModel { }
    public partial class DashboardTitleViewModel { }
    public partial class GaugeDashboardItemViewModel : DashboardItemViewModel { }
    public partial class GaugeData { }
    public partial class GaugeViewModel { }
    public partial class GeoPointMapDashboardItemViewModel : GeoPointMapDashboardItemViewModelBase { }
    /// <summary>
    /// Empty in this stub and not partial, so it carries nothing here, while the library's total
    /// view model describes a column total.
    /// </summary>
    public class GridColumnTotalViewModel { }
    public partial class GridColumnViewModel { }
    public partial class GridDashboardItemViewModel : DashboardItemViewModel { }
    public partial class GridFormatRuleModel { }
    public partial class ImageDashboardItemViewModel : DashboardItemViewModel { }
    public enum KpiElementDataItemType { Delta, Measure }
    public partial class KpiViewerElementData { }
    public partial class MapColorizerViewModel { }
    public partial class MapDashboardItemViewModel : DashboardItemViewModel { }
    public partial class MapDeltaColorizerViewModel : ChoroplethColorizerViewModel { }
    public partial class MapValueColorizerViewModel : ChoroplethColorizerViewModel { }
    public partial class NumericFormatViewModel { }
    /// <summary>
    /// Empty in this stub and not partial, while the library's parameter value view model holds a
    /// value and its display text.
    /// </summary>
    public class ParameterValueViewModel { }
    public partial class PieDashboardItemViewModel : DashboardItemViewModel { }
    public partial class PieMapDashboardItemViewModel : GeoPointMapDashboardItemViewModelBase { }
    public partial class PivotColumnViewModel { }
    public partial class PivotDashboardItemViewModel : DashboardItemViewModel { }
    public partial class RangeFilterArgumentViewModel { }
    public partial class RangeFilterDashboardItemViewModel : DashboardItemViewModel { }
    public partial class RowElementViewModel { }
    public partial class ScatterChartDashboardItemViewModel : ChartDashboardItemViewModel { }
    public partial class SparklineOptionsViewModel { }
    public partial class StyleSettingsModel { }
    public partial class TextBoxDashboardItemViewModel : DashboardItemViewModel { }
    public partial class TooltipDataItemViewModel { }
    public partial class TreemapDashboardItemViewModel : DashboardItemViewModel { }
    public partial class ValueFormatViewModel { }
}
