/*
 * Declares the option enumerations used by Bootstrap controls and their charts, range selectors,
 * sparklines and layouts. Most members take implicit values counting up from 0 in declaration
 * order, and an unassigned field holds the member equal to 0, usually the first. A few enums set
 * explicit values or aliases, and some hide members from designers with attributes.
 */
using DevExpress.XtraScheduler;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public enum ArgumentAxisHoverMode {
		None = 0,
		AllArgumentPoints = 1
	}
	public enum AxisLabelDisplayMode {
		Standard = 0,
		Rotate = 1,
		Stagger = 2
	}
	public enum AxisScaleType {
		Auto,
		Discrete,
		Continuous,
		Logarithmic
	}
	public enum BackgroundImageLocation {
		Full,
		LeftTop,
		LeftCenter,
		LeftBottom,
		CenterTop,
		Center,
		CenterBottom,
		RightTop,
		RightCenter,
		RightBottom
	}
	public enum BootstrapCaptionPosition {
		Before,
		After
	}
	public enum BootstrapCardViewToolbarCommand {
		Custom,
		ClearSorting,
		ClearFilter,
		ShowSearchPanel,
		ShowSummaryPanel,
		ShowHeaderPanel,
		ShowCardHeader,
		ShowCardFooter,
		Refresh,
		New,
		Edit,
		Delete,
		DeleteSelectedCardsOnPage,
		Update,
		Cancel
	}
	public enum BootstrapDialogSizing {
		Small,
		Medium,
		Large,
		ExtraLarge
	}
	public enum BootstrapGridSizing {
		ExtraSmall,
		Small,
		Medium,
		Large,
		ExtraLarge
	}
	public enum BootstrapGridViewToolbarCommand {
		Custom,
		FullExpand,
		FullCollapse,
		ClearSorting,
		ClearFilter,
		ShowFilterRow,
		ShowFilterRowMenu,
		ClearGrouping,
		ShowGroupPanel,
		ShowSearchPanel,
		ShowFooter,
		ShowCustomizationDialog,
		Refresh,
		New,
		Edit,
		Delete,
		DeleteSelectedRowsOnPage,
		Update,
		Cancel,
		ExpandRow,
		CollapseRow,
		ExpandDetailRow,
		CollapseDetailRow
	}
	public enum BootstrapIconSet {
		Glyphicons,
		Embedded,
		FontAwesome
	}
	public enum BootstrapImageOption {
		Rounded,
		Circle,
		Thumbnail,
		Responsive
	}
	public enum BootstrapLayoutGroupDecoration {
		None,
		Card
	}
	public enum BootstrapLayoutItemCaptionPosition {
		/// <summary>
		/// NotSet is 0, so an unassigned caption position means NotSet rather than Before.
		/// </summary>
		NotSet,
		Before,
		After
	}
	public enum BootstrapLayoutItemHelpTextPosition {
		NotSet,
		Top,
		Bottom
	}
	public enum BootstrapMode {
		Bootstrap3 = 3,
		Bootstrap4 = 4,
		/// <summary>
		/// v3 has the same value as Bootstrap3. Parsing accepts either name, but formatting the
		/// value 3 may produce either name, so compare values rather than strings.
		/// </summary>
		v3 = Bootstrap3
	}
	public enum BootstrapProgressBarRenderOption {
		None,
		Success,
		Info,
		Warning,
		Danger
	}
	public enum BootstrapRenderOption {
		None,
		Default,
		Primary,
		Secondary,
		Success,
		Info,
		Warning,
		Danger,
		Link,
		Light,
		Dark
	}
	public enum BootstrapResolution {
		/// <summary>
		/// Values here are explicit and ascending rather than counting from 0, so casting to int
		/// yields these numbers and ordered comparisons follow this member order.
		/// </summary>
		XtraSmall = 575,
		Small = 767,
		Medium = 991,
		Large = 1199,
		ExtraLarge = 10000
	}
	public enum BootstrapSchedulerDefaultLabelColorsMode {
		Bootstrap,
		Internal
	}
	public enum BootstrapSizing {
		NotSet,
		Small,
		Normal,
		Large
	}
	public enum BreakLineType {
		Straight,
		Waved
	}
	public enum ChartDataType {
		Auto,
		Numeric,
		DateTime,
		String
	}
	public enum ChartElementSelectionMode {
		Single,
		Multiple
	}
	public enum ChartLegendHoverMode {
		None,
		IncludePoints,
		ExcludePoints
	}
	public enum ChartPointSymbol {
		Circle,
		Square,
		Polygon,
		TriangleDown,
		TriangleUp,
		Cross
	}
	public enum ChartPointerType {
		None,
		Touch,
		Mouse,
		All
	}
	public enum ChartResolveLabelOverlapping {
		None,
		Hide,
		Stack
	}
	public enum ChartSeriesAggregationMethod {
		/// <summary>
		/// Explicit values 0 to 8 keep each member's number fixed even if members are reordered,
		/// and NotSet is the zero value.
		/// </summary>
		NotSet = 0,
		Avg = 1,
		Count = 2,
		Max = 3,
		Min = 4,
		Ohlc = 5,
		Range = 6,
		Sum = 7,
		Custom = 8
	}
	public enum ChartValueErrorBarDisplayMode {
		None,
		Auto,
		Low,
		High
	}
	public enum ChartValueErrorBarType {
		Auto,
		Percent,
		StdError,
		StdDeviation,
		Variance,
		Fixed
	}
	public enum ConstantiLineHorizontalAlignment {
		Left,
		Center,
		Right
	}
	public enum ConstantiLineVerticalAlignment {
		Bottom,
		Center,
		Top
	}
	public enum DashStyle {
		Dash,
		Dot,
		LongDash,
		Solid
	}
	public enum DiscreteAxisDivisionMode {
		BetweenLabels,
		CrossLabels
	}
	public enum FinancialChartReductionLevel {
		Open,
		Close,
		High,
		Low
	}
	public enum FormLayoutType {
		Horizontal,
		Vertical
	}
	public enum FormatType {
		None,
		Currency,
		FixedPoint,
		Percent,
		Decimal,
		Exponential,
		LargeNumber,
		Thousands,
		Millions,
		Billions,
		Trillions,
		LongDate,
		LongTime,
		LongDateLongTime,
		MonthAndDay,
		MonthAndYear,
		QuarterAndYear,
		ShortDate,
		ShortTime,
		ShortDateShortTime,
		Second,
		Millisecond,
		Day,
		Month,
		Quarter,
		Year,
		DayOfWeek,
		Hour,
		Minute
	}
	public enum OverlappingBehavior
	{
		/// <summary>
		/// These two members are hidden from IntelliSense and property grids but still exist and
		/// keep the values 0 and 1. Removing them would renumber Rotate, Stagger, Hide and None.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		EnlargeTickInterval,
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		Ignore,
		Rotate,
		Stagger,
		Hide,
		None
	}
	public enum PaletteExtensionMode {
		Alternate,
		Blend,
		Extrapolate
	}
	public enum PieChartResolveLabelOverlapping {
		None,
		Hide,
		/// <summary>
		/// Shift is set to 2, the same value it would get implicitly after None and Hide.
		/// </summary>
		Shift = 2
	}
	public enum PieChartSegmentsDirection {
		Clockwise,
		AntiClockwise
	}
	public enum PieChartType {
		Pie,
		Doughnut,
		/// <summary>
		/// Donut is 2, a value separate from Doughnut, which is 1.
		/// </summary>
		Donut = 2
	}
	public enum PolarChartOverlappingBehavior
	{
		/// <summary>
		/// As in OverlappingBehavior, these hidden members hold 0 and 1, so Hide is 2 and None is
		/// 3.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		EnlargeTickInterval,
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		Ignore,
		Hide,
		None
	}
	public enum PolarChartSeriesType {
		Line,
		Area,
		Bar,
		StackedBar,
		Scatter
	}
	public enum RangeSelectorCallValueChanged {
		OnMovingComplete,
		OnMoving
	}
	public enum RangeSelectorChartAxisScaleType {
		Auto,
		Logarithmic,
		Continuous
	}
	public enum RangeSelectorDataType {
		Auto,
		Numeric,
		DateTime,
		String
	}
	public enum RangeSelectorScaleType {
		Auto,
		Discrete,
		Continuous,
		Logarithmic,
		Semidiscrete
	}
	public enum RelativePosition {
		Outside,
		Inside,
		/// <summary>
		/// NotSet comes last here, so the zero value is Outside rather than NotSet.
		/// </summary>
		NotSet
	}
	public enum ScaleLabelOverlappingBehavior {
		Hide,
		None
	}
	public enum SeriesType {
		Line,
		StackedLine,
		FullStackedLine,
		Area,
		StackedArea,
		FullStackedArea,
		Bar,
		StackedBar,
		FullStackedBar,
		Spline,
		SplineArea,
		Scatter,
		CandleStick,
		Stock,
		RangeArea,
		RangeBar,
		StepLine,
		StepArea,
		Bubble,
		FullStackedSpline,
		StackedSpline,
		StackedSplineArea,
		FullStackedSplineArea
	}
	public enum SmallValuesGroupingMode {
		None,
		TopN,
		SmallValueThreshold
	}
	public enum SparklinePointSymbol {
		Circle,
		Cross,
		Polygon,
		Square,
		Triangle
	}
	public enum SparklineType {
		Area,
		Bar,
		Line,
		Spline,
		SplineArea,
		StepArea,
		StepLine,
		WinLoss
	}
	public enum UIElementPosition {
		Bottom,
		Top,
		Left,
		Right,
		/// <summary>
		/// NotSet is 4 here, so an unassigned position is Bottom.
		/// </summary>
		NotSet
	}
	public enum VizAnimationEasing {
		EaseOutCubic,
		Linear
	}
	public enum VizPalette {
		/// <summary>
		/// Default is hidden from IntelliSense and property grids but remains the zero value, so an
		/// unassigned palette is still Default.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		Default,
		SoftPastel,
		HarmonyLight,
		Pastel,
		Bright,
		Soft,
		Ocean,
		Vintage,
		Violet,
		Carmine,
		DarkMoon,
		SoftBlue,
		DarkViolet,
		GreenMist,
		Office,
		Material
	}
	public enum VizTimeInterval {
		None,
		Millisecond,
		Second,
		Minute,
		Hour,
		Day,
		Week,
		Month,
		Quarter,
		Year
	}
}
