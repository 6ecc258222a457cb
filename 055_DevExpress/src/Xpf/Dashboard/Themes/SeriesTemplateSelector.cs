/*
 * Chooses the chart series data template for a dashboard series item from its series type.
 * SelectTemplate gets a resource provider for the container and maps the series type to a theme
 * key and a template property. It returns whatever the provider yields for that key, passing it a
 * getter and a setter for the property. Range bar, weighted, high-low-close and unlisted types go
 * to keys whose names differ from the type. Items that are not series items get null.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
	using System.Windows;
	using DevExpress.DashboardWpf.Internal;
	public class SeriesTemplateSelector : DashboardDataTemplateSelector<ChartItemThemeKeyExtension, ChartItemThemeKeys> {
		/// <summary>
		/// Each template property is paired with one theme key in SelectTemplate. The provider
		/// receives a setter for it as well as a getter, so the provider may write to it.
		/// </summary>
		public DataTemplate BarSeriesTemplate { get; set; }
		public DataTemplate StackedBarSeriesTemplate { get; set; }
		public DataTemplate FullStackedBarSeriesTemplate { get; set; }
		public DataTemplate PointSeriesTemplate { get; set; }
		public DataTemplate LineSeriesTemplate { get; set; }
		public DataTemplate StackedLineSeriesTemplate { get; set; }
		public DataTemplate FullStackedLineSeriesTemplate { get; set; }
		public DataTemplate StepLineSeriesTemplate { get; set; }
		public DataTemplate SplineSeriesTemplate { get; set; }
		public DataTemplate AreaSeriesTemplate { get; set; }
		public DataTemplate StackedAreaSeriesTemplate { get; set; }
		public DataTemplate FullStackedAreaSeriesTemplate { get; set; }
		public DataTemplate StepAreaSeriesTemplate { get; set; }
		public DataTemplate SplineAreaSeriesTemplate { get; set; }
		public DataTemplate StackedSplineAreaSeriesTemplate { get; set; }
		public DataTemplate FullStackedSplineAreaSeriesTemplate { get; set; }
		public DataTemplate RangeAreaSeriesTemplate { get; set; }
		public DataTemplate RangeBarSeriesTemplate { get; set; }
		/// <summary>
		/// Serves the Weighted series type, not a type named Bubble.
		/// </summary>
		public DataTemplate BubbleSeriesTemplate { get; set; }
		/// <summary>
		/// Shared by the Stock and HighLowClose series types.
		/// </summary>
		public DataTemplate StockSeriesTemplate { get; set; }
		public DataTemplate CandleStickTemplate { get; set; }
		public override DataTemplate SelectTemplate(object item, DependencyObject container) {
			IChartSeriesItem seriesItem = item as IChartSeriesItem;
			// A container that is not a FrameworkElement reaches GetResourceProvider as null. The
			// provider is fetched before the item check, so this call runs even for non-series
			// items.
			DashboardResourceProvider<ChartItemThemeKeyExtension, ChartItemThemeKeys> provider = GetResourceProvider(container as FrameworkElement);
			// Items that do not implement IChartSeriesItem get no template at all, not the base
			// selector's result.
			if (seriesItem == null)
				return null;
			switch (seriesItem.SeriesType) {
				case ChartSeriesType.Bar:
					// Every case follows this pattern: the theme key, then a lambda that reads the
					// matching template property and one that assigns to it. A new series type
					// needs its own key, property and case, or it falls through to the default.
					return provider.GetResource(ChartItemThemeKeys.BarSeriesTemplate, () => BarSeriesTemplate, x => BarSeriesTemplate = x);
				case ChartSeriesType.StackedBar:
					return provider.GetResource(ChartItemThemeKeys.StackedBarSeriesTemplate, () => StackedBarSeriesTemplate, x => StackedBarSeriesTemplate = x);
				case ChartSeriesType.FullStackedBar:
					return provider.GetResource(ChartItemThemeKeys.FullStackedBarSeriesTemplate, () => FullStackedBarSeriesTemplate, x => FullStackedBarSeriesTemplate = x);
				case ChartSeriesType.Point:
					return provider.GetResource(ChartItemThemeKeys.PointSeriesTemplate, () => PointSeriesTemplate, x => PointSeriesTemplate = x);
				case ChartSeriesType.Line:
					return provider.GetResource(ChartItemThemeKeys.LineSeriesTemplate, () => LineSeriesTemplate, x => LineSeriesTemplate = x);
				case ChartSeriesType.StackedLine:
					return provider.GetResource(ChartItemThemeKeys.StackedLineSeriesTemplate, () => StackedLineSeriesTemplate, x => StackedLineSeriesTemplate = x);
				case ChartSeriesType.FullStackedLine:
					return provider.GetResource(ChartItemThemeKeys.FullStackedLineSeriesTemplate, () => FullStackedLineSeriesTemplate, x => FullStackedLineSeriesTemplate = x);
				case ChartSeriesType.StepLine:
					return provider.GetResource(ChartItemThemeKeys.StepLineSeriesTemplate, () => StepLineSeriesTemplate, x => StepLineSeriesTemplate = x);
				case ChartSeriesType.Spline:
					return provider.GetResource(ChartItemThemeKeys.SplineSeriesTemplate, () => SplineSeriesTemplate, x => SplineSeriesTemplate = x);
				case ChartSeriesType.Area:
					return provider.GetResource(ChartItemThemeKeys.AreaSeriesTemplate, () => AreaSeriesTemplate, x => AreaSeriesTemplate = x);
				case ChartSeriesType.StackedArea:
					return provider.GetResource(ChartItemThemeKeys.StackedAreaSeriesTemplate, () => StackedAreaSeriesTemplate, x => StackedAreaSeriesTemplate = x);
				case ChartSeriesType.FullStackedArea:
					return provider.GetResource(ChartItemThemeKeys.FullStackedAreaSeriesTemplate, () => FullStackedAreaSeriesTemplate, x => FullStackedAreaSeriesTemplate = x);
				case ChartSeriesType.StepArea:
					return provider.GetResource(ChartItemThemeKeys.StepAreaSeriesTemplate, () => StepAreaSeriesTemplate, x => StepAreaSeriesTemplate = x);
				case ChartSeriesType.SplineArea:
					return provider.GetResource(ChartItemThemeKeys.SplineAreaSeriesTemplate, () => SplineAreaSeriesTemplate, x => SplineAreaSeriesTemplate = x);
				case ChartSeriesType.StackedSplineArea:
					return provider.GetResource(ChartItemThemeKeys.StackedSplineAreaSeriesTemplate, () => StackedSplineAreaSeriesTemplate, x => StackedSplineAreaSeriesTemplate = x);
				case ChartSeriesType.FullStackedSplineArea:
					return provider.GetResource(ChartItemThemeKeys.FullStackedSplineAreaSeriesTemplate, () => FullStackedSplineAreaSeriesTemplate, x => FullStackedSplineAreaSeriesTemplate = x);
				case ChartSeriesType.RangeArea:
					return provider.GetResource(ChartItemThemeKeys.RangeAreaSeriesTemplate, () => RangeAreaSeriesTemplate, x => RangeAreaSeriesTemplate = x);
				// The side-by-side range bar type uses the RangeBarSeriesTemplate key and
				// property.
				case ChartSeriesType.SideBySideRangeBar:
					return provider.GetResource(ChartItemThemeKeys.RangeBarSeriesTemplate, () => RangeBarSeriesTemplate, x => RangeBarSeriesTemplate = x);
				case ChartSeriesType.Weighted:
					return provider.GetResource(ChartItemThemeKeys.BubbleSeriesTemplate, () => BubbleSeriesTemplate, x => BubbleSeriesTemplate = x);
				// HighLowClose has no case body of its own and falls into Stock, so both series
				// types share StockSeriesTemplate.
				case ChartSeriesType.HighLowClose:
				case ChartSeriesType.Stock:
					return provider.GetResource(ChartItemThemeKeys.StockSeriesTemplate, () => StockSeriesTemplate, x => StockSeriesTemplate = x);
				case ChartSeriesType.CandleStick:
					return provider.GetResource(ChartItemThemeKeys.CandleStickTemplate, () => CandleStickTemplate, x => CandleStickTemplate = x);
				// Series types without a case, for example a new enum member, are drawn with the
				// bar template. This is the same call as the Bar case.
				default:
					return provider.GetResource(ChartItemThemeKeys.BarSeriesTemplate, () => BarSeriesTemplate, x => BarSeriesTemplate = x);
			}
		}
	}
}
