/*
 * Builds and drives the view model behind a pie chart dashboard item. GetDataSource turns
 * multidimensional data into one PieItem per series axis point and measure, and fills two lookups:
 * pies keyed by series axis point and slice items keyed by data source object. Once the chart has
 * bound its data, per-series totals are stored and then used to format slice labels and tooltips
 * with percentages. Mouse, hover and selection handlers use the selection mode to translate
 * between clicked pies or slices and axis point tuples, and rely on the lookups that GetDataSource
 * last rebuilt.
 */
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Threading;
using System.Windows;
using System.Windows.Input;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.POCO;
using DevExpress.Xpf.Charts;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
namespace DevExpress.DashboardWpf.Internal {
	public class PieItemViewModelXpf : KpiItemViewModelXpf, IPieItemViewModel {
		/// <summary>
		/// Size presets chosen by MeasureSize. For example, with no label content and captions
		/// shown, the minimum pie size is 100 x 133.
		/// </summary>
		static Size SizeOnlyPie = new Size(100, 100);
		static Size SizeWithCaption = new Size(100, 100 + 33);
		static Size SizeWithLabels = new Size(200, 100 + 20);
		public override DashboardItemType ItemType { get { return DashboardItemType.Pie; } }
		public Size MeasureSize {
			get {
				// Any label content uses the wider 200 x 120 size, whatever the caption setting.
				if (ViewModel.LabelContentType == PieValueType.NoValue)
					return ViewModel.ShowPieCaptions ? SizeWithCaption : SizeOnlyPie;
				return SizeWithLabels;
			}
		}
		internal PieViewerDataControllerBase DataController { get; set; }
		internal PieDashboardItemViewModel ViewModel { get { return (PieDashboardItemViewModel)ItemViewModel; } }
		protected readonly ChartSeriesConfiguratorCache configuratorCache = new ChartSeriesConfiguratorCache();
		readonly Dictionary<AxisPoint, PieItem> pieCache = new Dictionary<AxisPoint, PieItem>();
		readonly Dictionary<object, PiePointItem> pointCache = new Dictionary<object, PiePointItem>();
		readonly List<IKpiInteractivityElement> selected = new List<IKpiInteractivityElement>();
		readonly Dictionary<object, double> seriesCache = new Dictionary<object, double>();
		/// <summary>
		/// Stays null when the dashboard item passed to the constructor is not a PieDashboardItem.
		/// </summary>
		readonly string[] targetAxis;
		protected override string[] TargetAxis { get { return targetAxis; } }
		protected override bool IsVisualInteractivitySupported { get { return true; } }
		public PieItemViewModelXpf(object parent, string itemName, DashboardItem dashboardItem)
			: base(parent, itemName) {
			PieDashboardItem item = dashboardItem as PieDashboardItem;
			if(item != null) {
				// Series targets only the series axis, Points targets both argument and series,
				// and any other value targets only the argument axis.
				switch(item.InteractivityOptions.TargetDimensions) {
					case TargetDimensions.Series:
						targetAxis = new[] { "Series" };
						break;
					case TargetDimensions.Points:
						targetAxis = new[] { "Argument", "Series" };
						break;
					default:
						targetAxis = new[] { "Argument" };
						break;
				}
			}
		}
		public void ChangeHighlighting(PiePointItem axisPointWrapper, bool value) {
			axisPointWrapper.IsHighlighted = value;
		}
		public override DashboardLayoutItem CreateLayoutItem() {
			return new PieDashboardLayoutItem();
		}
		/// <summary>
		/// Returns null when the object was not registered as a slice by the last GetDataSource
		/// call.
		/// </summary>
		public object GetPiePointItem(object obj) {
			PiePointItem piePointItem = null;
			pointCache.TryGetValue(obj, out piePointItem);
			return piePointItem;
		}
		/// <summary>
		/// Stores, for each series keyed by its Tag (the series axis point set in PrepareSeries),
		/// the sum of its point values, skipping NaN. For example, points 2, NaN and 6 give 8.
		/// Label and tooltip percentages are computed against these totals.
		/// </summary>
		public virtual void OnBoundDataChanged(EventToCommandEventArgs args) {
			ChartControl chartControl = (ChartControl)args.Sender;
			SeriesCollection collection = chartControl.Diagram.Series;
			foreach(Series series in collection) {
				seriesCache[series.Tag] = series.Points.Where(x => !double.IsNaN(x.Value)).Sum(x => x.Value);
			}
		}
		public virtual void OnCustomDrawSeriesPoint(EventToCommandEventArgs args) {
			CustomDrawSeriesPointEventArgs e = args.Cast<CustomDrawSeriesPointEventArgs>();
			// Labels are overridden only for series whose total has already been stored by
			// OnBoundDataChanged.
			if(e != null && e.Series.Tag != null && seriesCache.ContainsKey(e.Series.Tag)) {
				string labelText = GetFormattedLabel(e.Series, e.SeriesPoint, ViewModel.LabelContentType);
				e.LabelText = labelText;
				ChartControl chartControl = (ChartControl)args.Sender;
				PieItem pie = (PieItem)chartControl.DataContext;
				// The pie's minimum width is adjusted to fit the new label text, measured with the
				// first series' label settings.
				pie.UpdateMinWidth(labelText, chartControl.Diagram.Series[0].Label);
			}
		}
		public virtual void OnToolTipOpening(EventToCommandEventArgs e) {
			ChartToolTipEventArgs args = (ChartToolTipEventArgs)e.EventArgs;
			args.Hint = GetFormattedLabel(args.Series, args.SeriesPoint, ViewModel.TooltipContentType);
			// The pattern is emptied so that the chart shows the prepared Hint text.
			args.Pattern = string.Empty;
			// With NoValue the hint is still computed, but the tooltip is cancelled.
			if(ViewModel.TooltipContentType == PieValueType.NoValue) {
				args.Cancel = true;
			}
		}
		protected override AxisPointTuple GetAxisPointTuple(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			PieItemMouseEventArgs pieEventArgs = PieItemMouseEventArgsConverter.Convert(args) as PieItemMouseEventArgs;
			// Returns null when the mouse button check rejects the event, so no interactivity
			// follows.
			if(!CheckMouseButtonEventArgs((MouseButtonEventArgs)pieEventArgs.OriginalEvent))
				return null;
			AxisPointTuple axisPointTuple = null;
			PiePointItem piePoint = pieEventArgs.PiePoint;
			PieItem pie = pieEventArgs.Pie;
			switch(ViewModel.SelectionMode) {
				case ChartSelectionModeViewModel.Arguments:
					// In argument mode, a click that did not hit a slice produces no tuple.
					if(piePoint != null)
						axisPointTuple = new AxisPointTuple(piePoint.AxisPoint);
					break;
				case ChartSelectionModeViewModel.Series:
					axisPointTuple = new AxisPointTuple(pie.AxisPoint);
					break;
				case ChartSelectionModeViewModel.ArgumentsAndSeries:
					if(piePoint != null) {
						AxisPoint axisPoint = piePoint.AxisPoint;
						if(axisPoint != null)
							axisPointTuple = new AxisPointTuple(new List<AxisPoint>() { axisPoint, pie.AxisPoint });
					}
					break;
			}
			return axisPointTuple;
		}
		protected override IEnumerable GetDataSource(DashboardItemDataInfo dataInfo) {
			// Both lookups are rebuilt on every load, so earlier slice and pie items are no longer
			// found by selection or hover.
			pieCache.Clear();
			pointCache.Clear();
			List<IKpiInteractivityElement> list = new List<IKpiInteractivityElement>();
			if(dataInfo.MDData == null || ViewModel.ValueDataMembers.Length == 0)
				return list;
			DataController = (PieViewerDataControllerBase)ChartViewerDataControllerFactory.CreateInstance(ViewModel, dataInfo.MDData, configuratorCache, GetDrillDownState(), false);
			string owner = ViewModel.SummarySeriesMember;
			IEnumerable<AxisPoint> seriesAxisPoints = GetSeriesAxisPoints(owner);
			foreach(AxisPoint axisPoint in seriesAxisPoints) {
				IList selectionValues = DataController.GetRootPathUniqueValues(axisPoint);
				string[] measures = DataController.GetAllValueDataMembers();
				string[] valueDisplayNames = DataController.GetValueDisplayNames(axisPoint);
				for(int i = 0; i < measures.Length; i++) {
					// Each measure gets its own single-series pie. Display names are indexed in
					// parallel with measures, so both arrays are expected to have the same length.
					PieSeriesItem pieSeriesItem = PrepareSeries(selectionValues, axisPoint, measures[i], valueDisplayNames[i]);
					IList<PieSeriesItem> seriesCollection = new List<PieSeriesItem>() { pieSeriesItem };
					PieItem pieItem = ViewModelSource.Create(() => new PieItem(this, axisPoint) {
						Series = seriesCollection,
						ShowTitle = ViewModel.ShowPieCaptions,
						Title = valueDisplayNames[i],
						MinWidth = MeasureSize.Width,
						MinHeight = MeasureSize.Height
					});
					ChartMultiDimensionalDataSourceBase dataSource = DataController.GetDataSourceXPF(pieSeriesItem, null);
					pieSeriesItem.DataSource = new PieDataTypedList(pieItem, dataSource) { Owner = this };
					for(int index = 0; index < dataSource.Count; index++) {
						object point = dataSource[index];
						// Every row of the pie's data source becomes a slice item. A row object
						// that also appears in another pie replaces the earlier entry.
						pointCache[point] = CreatePiePointItem(pieItem, point, axisPoint);
					}
					list.Add(pieItem);
					// With several measures, later pies replace earlier ones under the same series
					// axis point, so the lookup keeps the last pie for each point.
					pieCache[axisPoint] = pieItem;
				}
			}
			return list;
		}
		protected IEnumerable<AxisPoint> GetSeriesAxisPoints(string id) {
			return DataController.GetSeriesAxisPoints(id);
		}
		protected override DashboardItemDataInfo LoadDataCore(XpfItemState state) {
			DashboardItemDataInfo dataInfo = XpfDataService.GetDashboardItemData(state);
			return dataInfo;
		}
		protected override void OnMouseMoveOverride(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			PieItemMouseEventArgs pieArgs = PieItemMouseEventArgsConverter.Convert(args) as PieItemMouseEventArgs;
			PiePointItem piePointItem = pieArgs.PiePoint;
			// With is null-propagating, so hovering outside any slice yields a null axis point.
			AxisPoint piePointAxisPoint = piePointItem.With(x => x.AxisPoint);
			PieItem pieItem = pieArgs.Pie;
			switch(ViewModel.SelectionMode) {
				case ChartSelectionModeViewModel.Arguments:
					// In argument mode, every slice with the same argument is highlighted across
					// all pies. In combined mode, only the hovered pie's slice is highlighted.
					pointCache.Values.Where(x => x.AxisPoint.Equals(piePointAxisPoint)).ForEach(x => SetHighlighted(x, true));
					break;
				case ChartSelectionModeViewModel.Series:
					SetHighlighted(pieItem, true);
					break;
				case ChartSelectionModeViewModel.ArgumentsAndSeries:
					pointCache.Values.Where(x => x.AxisPoint.Equals(piePointAxisPoint) && x.Pie == pieItem).ForEach(x => SetHighlighted(x, true));
					break;
			}
		}
		protected override void SetSelection(List<AxisPointTuple> values) {
			// The previous selection is cleared before the new one is applied, so the selected
			// list only holds the current selection.
			selected.ForEach(x => x.IsSelected = false);
			selected.Clear();
			switch(ViewModel.SelectionMode) {
				case ChartSelectionModeViewModel.Arguments:
					foreach(var value in values) {
						foreach(var item in value.AxisPoints) {
							PiePointItem piePointItem = null;
							// Argument values that are not in the slice lookup are skipped.
							if(pointCache.TryGetValue(item, out piePointItem)) {
								piePointItem.IsSelected = true;
								selected.Add(piePointItem);
							}
						}
					}
					break;
				case ChartSelectionModeViewModel.Series:
					foreach(var value in values) {
						foreach(var item in value.AxisPoints) {
							// Series mode indexes the pie lookup directly, so each incoming axis
							// point is expected to be a key built by GetDataSource.
							pieCache[item].IsSelected = true;
							selected.Add(pieCache[item]);
						}
					}
					break;
				case ChartSelectionModeViewModel.ArgumentsAndSeries:
					foreach(var value in values) {
						// Only two-element tuples in argument-then-series order, as produced by
						// GetAxisPointTuple, are applied. Others are ignored.
						if(value.AxisPoints.Count == 2) {
							PieItem pieItem = pieCache[value.AxisPoints[1]];
							foreach(PiePointItem piePointItem in pointCache.Values.Where(x => x.Pie == pieItem && value.AxisPoints[0].Equals(x.AxisPoint))) {
								piePointItem.IsSelected = true;
								selected.Add(piePointItem);
							}
						}
					}
					break;
			}
		}
		PieLabelControllerBase CreateLabelController() {
			// Controllers are checked in this order: values as arguments, then no series member,
			// then element selection, and otherwise arguments and series.
			if(ViewModel.ProvideValuesAsArguments)
				return new PieOnlySeriesLabelController(this);
			if(ViewModel.SummarySeriesMember == null)
				return new PieOnlyArgumentsLabelController(this);
			var valuesDescription = ViewModel.ContentDescription;
			if(valuesDescription != null && valuesDescription.ElementSelectionEnabled)
				return new PieElementSelectionEnabledLabelController(this);
			return new PieArgumentsAndSeriesLabelController(this);
		}
		PiePointItem CreatePiePointItem(PieItem pie, object obj, AxisPoint seriesPoint) {
			// Data rows that are not axis points fall back to the pie's series axis point as their
			// identity.
			var point = obj as AxisPoint;
			if(point == null)
				point = seriesPoint;
			return ViewModelSource.Create(() => new PiePointItem(this, point) { Pie = pie, Argument = obj });
		}
		string GetFormattedLabel(Series series, SeriesPoint seriesPoint, PieValueType valueType) {
			// A new label controller is created for each call, so it reflects the current view
			// model settings.
			PieLabelControllerBase labelController = CreateLabelController();
			PieDashboardItemViewModel dashboardItemViewModel = ViewModel;
			CultureInfo culture = Thread.CurrentThread.CurrentCulture;
			double summaryValue;
			string percent = string.Empty, value = string.Empty, argument = string.Empty;
			// Returns an empty string for a series whose total is unknown.
			if(!seriesCache.TryGetValue(series.Tag, out summaryValue))
				return string.Empty;
			switch(valueType) {
				case PieValueType.PointArguments:
					return labelController.GetSeriesPointArgumentText(seriesPoint.Tag, ", ");
				case PieValueType.PercentOfTotal:
					// The percentage is the point value divided by its series total. For example,
					// 6 out of 8 gives 0.75, which the percent format then renders.
					percent = NumericFormatter.CreateInstance(culture, dashboardItemViewModel.PercentFormatViewModel).Format(seriesPoint.Value / summaryValue);
					return percent;
				case PieValueType.Value:
					return labelController.GetSeriesPointDisplayTexts(series, seriesPoint)[0];
				case PieValueType.ValueAndPercent:
					value = labelController.GetSeriesPointDisplayTexts(series, seriesPoint)[0];
					percent = NumericFormatter.CreateInstance(culture, dashboardItemViewModel.PercentFormatViewModel).Format(seriesPoint.Value / summaryValue);
					// This case fills the "{0} ({1})" pattern with the value and the percentage.
					return string.Format(GetToolTipPattern(valueType), value, percent);
				case PieValueType.ArgumentsAndPercent:
					argument = labelController.GetSeriesPointArgumentText(seriesPoint.Tag, ", ");
					percent = NumericFormatter.CreateInstance(culture, dashboardItemViewModel.PercentFormatViewModel).Format(seriesPoint.Value / summaryValue);
					// Arguments joined with ", " fill the first placeholder and the percentage
					// fills the second.
					return string.Format(GetToolTipPattern(valueType), argument, percent);
				case PieValueType.ArgumentsAndValues:
					argument = labelController.GetSeriesPointArgumentText(seriesPoint.Tag, ", ");
					value = labelController.GetSeriesPointDisplayTexts(series, seriesPoint)[0];
					return string.Format(GetToolTipPattern(valueType), argument, value);
				case PieValueType.All:
					argument = labelController.GetSeriesPointArgumentText(seriesPoint.Tag, ", ");
					value = labelController.GetSeriesPointDisplayTexts(series, seriesPoint)[0];
					percent = NumericFormatter.CreateInstance(culture, dashboardItemViewModel.PercentFormatViewModel).Format(seriesPoint.Value / summaryValue);
					// Fills "{0}: {1} ({2})" with the argument, value and percentage, for example
					// "A: 6 (75%)" depending on the percent format.
					return string.Format(GetToolTipPattern(valueType), argument, value, percent);
				default:
					return string.Empty;
			}
		}
		/// <summary>
		/// Gives the composite format for the combined label types. Single-part types get an empty
		/// pattern, which GetFormattedLabel never uses for them.
		/// </summary>
		string GetToolTipPattern(PieValueType valueType) {
			switch(valueType) {
				case PieValueType.ValueAndPercent:
					return "{0} ({1})";
				case PieValueType.ArgumentsAndPercent:
				case PieValueType.ArgumentsAndValues:
					return "{0}: {1}";
				case PieValueType.All:
					return "{0}: {1} ({2})";
				default:
					return string.Empty;
			}
		}
		PieSeriesItem PrepareSeries(IList selectionValues, AxisPoint axisPoint, string valueDataMember, string seriesName) {
			PieSeriesItem pieSeriesItem = new PieSeriesItem(selectionValues, valueDataMember) {
				Tag = axisPoint,
				Name = seriesName,
				PieType = ViewModel.PieType,
				LabelPosition = ViewModel.LabelPosition == PointLabelPosition.Inside ? Xpf.Charts.PieLabelPosition.Inside : Xpf.Charts.PieLabelPosition.Outside,
				ArgumentDataMember = ViewModel.Argument.SummaryArgumentMember ?? "Argument",
				ColorDataMember = "Color"
			};
			return pieSeriesItem;
		}
		public override IList<string> GetPdfProperties() {
			return PdfPropertiesContainer.ExportToPdfPiesOptions;
		}
		public override DataPointInfo GetDataPointInfo(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			DataPointInfo res = new DataPointInfo();
			PieItemMouseEventArgs eventArgs = PieItemMouseEventArgsConverter.Convert(args) as PieItemMouseEventArgs;
			PiePointItem point = eventArgs.PiePoint;
			PieItem pie = eventArgs.Pie;
			AxisPoint argumentPoint = point?.AxisPoint;
			AxisPoint seriesPoint = pie.AxisPoint;
			// The argument dimension is reported only when a slice was hit.
			if(argumentPoint != null)
				res.DimensionValues.Add("Argument", GetDataPointPath(argumentPoint));
			if(seriesPoint != null)
				res.DimensionValues.Add("Series", GetDataPointPath(seriesPoint));
			// When values are provided as arguments, every value member is reported. Otherwise
			// only the measure of the pie's single series is reported.
			if(ViewModel.ProvideValuesAsArguments)
				res.Measures.AddRange(ViewModel.ValueDataMembers);
			else
				res.Measures.Add(pie.Series[0].ValueDataMember);
			return res;
		}
	}
}
