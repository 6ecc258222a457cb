// Stand-in for the sparkline options that fragment 051 reads (written from its callers): which chart a sparkline draws and which points it highlights.
namespace DevExpress.DashboardCommon {
    public enum SparklineViewType { Line, Area, Bar, WinLoss }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class SparklineOptionsViewModel {
        public SparklineViewType ViewType { get; set; }
        public bool HighlightMinMaxPoints { get; set; } = true;
        public bool HighlightStartEndPoints { get; set; } = true;
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>The data controller of the items with axes (chart, scatter chart).</summary>
    public partial class AxesChartViewerDataController {
        public AxesChartViewerDataController() { }
        protected AxesChartViewerDataController(DevExpress.DashboardCommon.ViewModel.DashboardItemViewModel viewModel, DevExpress.DashboardCommon.ViewerData.MultiDimensionalData data, DevExpress.DashboardCommon.ViewModel.ChartSeriesConfiguratorCache configuratorCache, System.Collections.Generic.IDictionary<string, System.Collections.IList> drillDownState, bool isDesignMode)
            : base(viewModel, data, configuratorCache, drillDownState, isDesignMode) { }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    using System.Collections.Generic;
    public enum ScatterPointLabelContentType { Values, Argument, Weight, ArgumentAndWeight, ArgumentAndValues }
    /// <summary>How the points of one series template are labelled.</summary>
    public partial class PointLabelViewModel {
        public bool ShowPointLabels { get; set; }
        public bool ShowForZeroValues { get; set; }
        public ScatterPointLabelContentType ScatterContent { get; set; }
        public PointLabelOverlappingMode OverlappingMode { get; set; }
    }
    public partial class ChartSeriesTemplateViewModel {
        public ChartSeriesTemplateViewModel() { PointLabel = new PointLabelViewModel(); DataMembers = new string[0]; }
        public string Name { get; set; }
        public ChartSeriesViewModelType SeriesType { get; set; }
        /// <summary>The measures the series shows (one per value level, e.g. open/high/low/close).</summary>
        public string[] DataMembers { get; set; }
        public PointLabelViewModel PointLabel { get; set; }
    }
    /// <summary>One chart pane and the series templates drawn in it.</summary>
    public partial class ChartPaneViewModel {
        public ChartPaneViewModel() { SeriesTemplates = new List<ChartSeriesTemplateViewModel>(); }
        public string Name { get; set; }
        public IList<ChartSeriesTemplateViewModel> SeriesTemplates { get; private set; }
    }
    public partial class ChartDashboardItemViewModel {
        public ChartDashboardItemViewModel() { Panes = new List<ChartPaneViewModel>(); }
        public IList<ChartPaneViewModel> Panes { get; private set; }
        public bool Rotated { get; set; }
        public string SummarySeriesMember { get; set; }
        public ChartSelectionModeViewModel SelectionMode { get; set; }
    }
    public partial class ScatterChartDashboardItemViewModel {
        public string AxisXDataMember { get; set; }
        public bool AxisXPercentValues { get; set; }
        public bool AxisXScientificValues { get; set; }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    /// <summary>What a chart's argument axis shows and how it may be navigated.</summary>
    public partial class ChartAxisViewModel {
        public ChartAxisViewModel() { Visible = true; LogarithmicBase = 10; }
        public string Title { get; set; }
        public bool Visible { get; set; }
        public bool EnableZooming { get; set; }
        public bool LimitVisiblePoints { get; set; }
        public int VisiblePointsCount { get; set; }
        public bool Logarithmic { get; set; }
        public int LogarithmicBase { get; set; }
    }
    /// <summary>The argument of a chart: the member it is drawn by, its scale and its label format.</summary>
    public partial class ChartArgumentViewModel {
        public string SummaryArgumentMember { get; set; }
        public ChartArgumentType Type { get; set; }
        public bool IsOrderedDiscrete { get; set; }
        public bool IsContinuousDateTimeScale { get; set; }
        public ValueFormatViewModel AxisXLabelFormat { get; set; }
    }
    public partial class ChartDashboardItemViewModel {
        public ChartAxisViewModel AxisX { get; set; } = new ChartAxisViewModel();
        public ChartArgumentViewModel Argument { get; set; } = new ChartArgumentViewModel();
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>The parts a chart point's label pattern is filled from.</summary>
    public partial class ChartPointLabelStrings {
        public string Argument { get; set; }
        public string Series { get; set; }
        public string Value { get; set; }
        public string Percent { get; set; }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class ChartPaneViewModel {
        public ChartAxisViewModel PrimaryAxisY { get; set; }
        public ChartAxisViewModel SecondaryAxisY { get; set; }
        public bool SpecifySeriesTitlesWithSeriesName { get; set; }
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>Where a legend sits inside the diagram: corner or edge centre, items laid out across or down.</summary>
    public enum ChartLegendInsidePosition { TopLeftHorizontal, TopLeftVertical, TopCenterHorizontal, TopCenterVertical, TopRightHorizontal, TopRightVertical, BottomLeftHorizontal, BottomLeftVertical, BottomCenterHorizontal, BottomCenterVertical, BottomRightHorizontal, BottomRightVertical }
    /// <summary>Where a legend sits outside the diagram.</summary>
    public enum ChartLegendOutsidePosition { TopLeftHorizontal, TopLeftVertical, TopCenterHorizontal, TopRightHorizontal, TopRightVertical, BottomLeftHorizontal, BottomLeftVertical, BottomCenterHorizontal, BottomRightHorizontal, BottomRightVertical }
    public enum PointLabelPosition { Outside, Inside }
    /// <summary>The smallest date part a continuous date-time argument is shown to.</summary>
    public enum DateTimePresentationUnit { Second, Minute, Hour, Day, Week, Month, Quarter, Year }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class ChartLegendViewModel {
        public bool Visible { get; set; } = true;
        public bool IsInsideDiagram { get; set; }
        public ChartLegendInsidePosition InsidePosition { get; set; }
        public ChartLegendOutsidePosition OutsidePosition { get; set; } = ChartLegendOutsidePosition.TopRightVertical;
    }
    public partial class PointLabelViewModel {
        public PointLabelPosition Position { get; set; }
    }
    public partial class ChartArgumentViewModel {
        public DateTimePresentationUnit DateTimePresentationUnit { get; set; } = DateTimePresentationUnit.Day;
    }
}

namespace DevExpress.DashboardCommon.Native {
    public partial class NumericFormatter {
        /// <summary>The format a view model sets (kind, precision, unit); null for the range-driven axis format.</summary>
        DevExpress.DashboardCommon.ViewModel.NumericFormatViewModel format;
        public static NumericFormatter CreateInstance(System.Globalization.CultureInfo culture, DevExpress.DashboardCommon.ViewModel.NumericFormatViewModel format) {
            NumericFormatter formatter = new NumericFormatter(culture, format != null ? format.Precision : 2);
            formatter.format = format;
            return formatter;
        }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class PieDashboardItemViewModel {
        public PieValueType LabelContentType { get; set; }
        public PieValueType TooltipContentType { get; set; }
        public bool ShowPieCaptions { get; set; } = true;
        public ChartSelectionModeViewModel SelectionMode { get; set; }
        public string[] ValueDataMembers { get; set; } = new string[0];
        /// <summary>How the pies' percentages are shown.</summary>
        public NumericFormatViewModel PercentFormatViewModel { get; set; } = new NumericFormatViewModel(NumericFormatType.Percent, 2, DataItemNumericUnit.Ones, false, false, 0, null);
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>The date part a date-time dimension is grouped by.</summary>
    public enum DateTimeGroupInterval { None, Year, Quarter, Month, Day, Hour, Minute, Second, DayOfWeek, DayOfYear, WeekOfYear, WeekOfMonth, MonthYear, QuarterYear, DayMonthYear, DateHour, DateHourMinute, DateHourMinuteSecond }
}

namespace DevExpress.DashboardCommon.ViewModel {
    using System.Collections.Generic;
    public partial class RangeFilterArgumentViewModel {
        public string SummaryArgumentMember { get; set; }
        public bool IsOrderedDiscrete { get; set; }
        public bool IsContinuousDateTimeScale { get; set; }
        public DateTimeGroupInterval DateTimeGroupInterval { get; set; }
    }
    public partial class RangeFilterDashboardItemViewModel {
        public RangeFilterDashboardItemViewModel() { Argument = new RangeFilterArgumentViewModel(); SeriesTemplates = new List<ChartSeriesTemplateViewModel>(); }
        public RangeFilterArgumentViewModel Argument { get; set; }
        public IList<ChartSeriesTemplateViewModel> SeriesTemplates { get; private set; }
        public string SummarySeriesMember { get; set; }
        /// <summary>True once the item has an argument to filter by.</summary>
        public bool IsReady { get { return Argument != null && !string.IsNullOrEmpty(Argument.SummaryArgumentMember); } }
        public bool SupportDateTimePeriods { get; set; }
    }
    public partial class GaugeDashboardItemViewModel {
        public GaugeDashboardItemViewModel() { Gauges = new List<GaugeViewModel>(); }
        public IList<GaugeViewModel> Gauges { get; private set; }
        public bool ShowGaugeCaptions { get; set; } = true;
    }
    public partial class GaugeViewModel {
        public string ID { get; set; }
    }
}

namespace DevExpress.DashboardCommon {
    public enum CardHorizontalAlignment { Left, Center, Right }
    /// <summary>A card element's colour from the theme (Main, Good ...), or None for its own colour.</summary>
    public enum CardPredefinedColor { None, Main, Good, Bad, Warning, Neutral, SameAsVariation }
}

namespace DevExpress.DashboardCommon.ViewModel {
    using System.Collections.Generic;
    /// <summary>A card's layout: width limits and rows, each row placed in a vertical band.</summary>
    public partial class CardLayoutViewModel {
        public double MinWidth { get; set; }
        public double? MaxWidth { get; set; }
        public List<CardRowViewModel> Rows { get; } = new List<CardRowViewModel>();
    }
    public partial class CardRowViewModel {
        public CardVerticalAlignment VAlignment { get; set; }
        public List<RowElementViewModel> Elements { get; } = new List<RowElementViewModel>();
    }
    /// <summary>One element of a card row: what it shows and how (size, font, alignment, colour).</summary>
    public partial class RowElementViewModel {
        public string Id { get; set; }
        public CardRowElementType Type { get; set; }
        public SparklineOptionsViewModel SparklineOptions { get; set; }
        /// <summary>The height; 0 keeps the automatic height.</summary>
        public int Size { get; set; }
        public float? FontSize { get; set; }
        public string FontFamily { get; set; }
        /// <summary>The System.Drawing.FontStyle flags as a byte.</summary>
        public byte FontStyle { get; set; }
        public CardHorizontalAlignment HAlignment { get; set; }
        /// <summary>An explicit ARGB colour, or null.</summary>
        public int? Color { get; set; }
        public CardPredefinedColor PredefinedColor { get; set; }
    }
}
