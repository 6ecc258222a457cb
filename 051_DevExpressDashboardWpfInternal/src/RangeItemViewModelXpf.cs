/*
 * Drives a WPF range filter dashboard item. When data loads, OnDataLoaded builds a data
 * controller, a formatter and range data from the result. UpdateScale then builds a scale from
 * that range data for a given width and carries the current selection over to it. The scale
 * converts between real argument values and normalized positions for text, validation and
 * selection. Requested ranges go to the interactivity controller through SetRange. Selection
 * property changes, date-time period choices and master filter clears all feed back into that
 * range, and IsSelectionRangeValid keeps a selection update from being queued more than once.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System;
	using System.Collections.Generic;
	using System.Linq;
	using System.Windows;
	using DevExpress.DashboardCommon;
	using DevExpress.DashboardCommon.Data;
	using DevExpress.DashboardCommon.Native;
	using DevExpress.DashboardCommon.Native.DashboardRestfulService;
	using DevExpress.DashboardCommon.ViewModel;
	using DevExpress.DashboardCommon.Viewer;
	using DevExpress.DashboardCommon.ViewerData;
	using DevExpress.DataAccess.Native.Data;
	using DevExpress.Mvvm;
	using DevExpress.Mvvm.Native;
	using DevExpress.Xpf.Charts;
	using DevExpress.XtraEditors;

	public class RangeItemViewModelXpf : BaseDashboardItemViewModelXpf, IRangeItemViewModelXpf, IRangeInteractivityClient {
		/// <summary>
		/// Passed to each data controller created in OnDataLoaded; GetSeriesPoints adds one
		/// configurator per RangeSeries to it.
		/// </summary>
		readonly ChartSeriesConfiguratorCache configuratorCache = new ChartSeriesConfiguratorCache();
 		RangeFilterViewerDataController _dataController;
 		RangeControlClientData _rangeData;
		RangeFilterFormatter _formatter;
		IRangeClientScale _scale;
		public virtual object SelectionStart { get; set; }
		public virtual object SelectionEnd { get; set; }
		RangeFilterInteractivityController RangeController { get { return (RangeFilterInteractivityController)InteractivityController; } }
		protected virtual void OnSelectionStartChanged() {
			InvalidateSelectionRange();
		}
		protected virtual void OnSelectionEndChanged() {
			InvalidateSelectionRange();
		}
		/// <summary>
		/// Starts true. It is false while a deferred selection update is pending or while a
		/// date-time period is being applied.
		/// </summary>
		bool IsSelectionRangeValid { get; set; }
		/// <summary>
		/// Only the first selection change before the deferred update runs gets past the guard. It
		/// clears the chosen date-time period, because a manual selection no longer matches it, and
		/// queues UpdateSelectionRange on the dashboard control.
		/// </summary>
		void InvalidateSelectionRange() {
			if (!IsSelectionRangeValid)
				return;
			DateTimePeriodSelectedItem = null;
			IsSelectionRangeValid = false;
			DashboardViewModel.DashboardControl.Invalidate();
			DashboardViewModel.DashboardControl.Add(() => UpdateSelectionRange());
		}
		void UpdateSelectionRange() {
			// The range is taken from the left edge of the scale's minimum interval to the right
			// edge of its maximum interval. When the range data is invalid it is skipped, but the
			// flag is still reset so later changes can schedule again.
			if (IsValid)
				SetRange(((IntervalValue)_scale.Min).Left, ((IntervalValue)_scale.Max).Right);
			IsSelectionRangeValid = true;
		}

		public override string[] DateTimePeriodNames {
			get {
				// Returns an empty array rather than null when the item does not support date-time
				// periods.
				if (!ViewModel.SupportDateTimePeriods)
					return new string[0];
				return ViewModel.DateTimePeriods.Select(p => p.Name).ToArray();
			}
		}
		bool IsYearGroupInterval { get { return ViewModel.Argument.DateTimeGroupInterval == DateTimeGroupInterval.Year; } }
		public RangeItemViewModelXpf(object parent, string itemName)
			: base(parent, itemName) {
			IsSelectionRangeValid = true;
		}
		/// <summary>
		/// Falls back to the member name "Argument" when no summary argument member is set;
		/// GetSeriesPoints uses the same fallback.
		/// </summary>
		public string ArgumentDataMember { get { return ViewModel.Argument.SummaryArgumentMember ?? "Argument"; } }

		public virtual object ChangeToken { get; set; }

		public virtual DashboardItemDataInfo Data { get; set; }

		public object End { get { return _scale == null ? null : _scale.End; }}

		public bool IgnoreEmptyArgument {
			get {
				// True only for a non-empty summary argument member on a non-qualitative argument.
				return String.IsNullOrEmpty(ViewModel.Argument.SummaryArgumentMember) ? false : ViewModel.Argument.Type != ChartArgumentType.Qualitative;
			}
		}
		public bool IsContinuousDateTimeScale { get { return ViewModel.Argument.IsContinuousDateTimeScale; } }
		/// <summary>
		/// IsReady is checked first because Data, and with it the data controller, is set only once
		/// data has loaded.
		/// </summary>
		public bool IsQualitativeScale { get { return IsReady && (_dataController.ArgumentType == ChartArgumentType.Qualitative || ViewModel.Argument.IsOrderedDiscrete); } }
		public bool IsReady { get { return ViewModel.IsReady && Data != null; } }
		public bool IsValid { get { return _rangeData.IsValid; } }

		public override DashboardItemType ItemType { get { return DashboardItemType.RangeFilter; } }
		public object Max { get { return _scale == null ? null : _scale.Max; }}

		public DateTimeMeasureUnit MeasureUnit {
			get {
				var element = ViewModel.Argument;
				// Quarter, Month, Hour, Minute and Second map one to one; any other presentation
				// unit becomes Day.
				switch (element.DateTimePresentationUnit) {
					case DateTimePresentationUnit.Quarter:
						return DateTimeMeasureUnit.Quarter;
					case DateTimePresentationUnit.Month:
						return DateTimeMeasureUnit.Month;
					case DateTimePresentationUnit.Hour:
						return DateTimeMeasureUnit.Hour;
					case DateTimePresentationUnit.Minute:
						return DateTimeMeasureUnit.Minute;
					case DateTimePresentationUnit.Second:
						return DateTimeMeasureUnit.Second;
					default:
						return DateTimeMeasureUnit.Day;
				}
			}
		}
		public object Min { get { return _scale == null ? null : _scale.Min; } }

		public object Start { get { return _scale == null ? null : _scale.Start; } }

		public override RangeFilterSelection GetCurrentRange() {
			return RangeController.GetCurrentRange();
		}
		public RangeFilterSelection GetEntireRange() {
			return RangeController.GetEntireRange();
		}
		public RangeFilterDashboardItemViewModel ViewModel {
			get { return (RangeFilterDashboardItemViewModel)ItemViewModel; }
		}
		protected override string[] TargetAxis { get { return new string[] { "Argument" }; } }
		ValueFormatViewModel IRangeInteractivityClient.FormatModel { get { return _formatter.FormatModel; } }

		public override DashboardLayoutItem CreateLayoutItem() {
			return new RangeDashboardLayoutItem();
		}
		/// <summary>
		/// Normalizes the value on the current scale and formats that position. Before a scale
		/// exists it returns empty text.
		/// </summary>
		public string FormatText(object value) {
			if (_scale == null)
				return string.Empty;
			return _scale.ValueToString(_scale.GetNormalizedValue(value));
		}
		/// <summary>
		/// Returns 0.0 before a scale exists, which is the low end of the normalized range.
		/// </summary>
		public double GetComparableValue(object realValue) {
			if (_scale == null)
				return 0.0;
			return _scale.GetNormalizedValue(realValue);
		}
		public NormalizedRangeInfo GetNormalizedInfo(object selectionStart, object selectionEnd) {
		  // An interval value gives its normalized position. Anything else is unboxed as int, so
		  // any other boxed type throws InvalidCastException.
		  double start = selectionStart is IntervalValue ? (selectionStart as IntervalValue).NormalizedValue : (int)selectionStart;
		  double end = selectionEnd is IntervalValue ? (selectionEnd as IntervalValue).NormalizedValue : (int)selectionEnd;
			return new NormalizedRangeInfo(start, end, RangeControlValidationType.Range, ChangedBoundType.Both);
		}
		public object GetRealValue(double comparable) {
			return new IntervalValue(null, null, comparable, null);
		}

		/// <summary>
		/// Builds one point for each pair of series template and series axis point, so 2 templates
		/// over 3 axis points give 6 points. For each pair, the configurator is cached under a new
		/// RangeSeries before GetDataSourceXPF is called for that series. A color property
		/// descriptor is then added to the data source before its first argument color is read.
		/// </summary>
		public IEnumerable<IRangeControlSeriesPoint> GetSeriesPoints(object axisY) {
			IList<IRangeControlSeriesPoint> points = new List<IRangeControlSeriesPoint>();
			string argumentDataMember = ViewModel.Argument.SummaryArgumentMember ?? "Argument";
			IEnumerable<AxisPoint> points1 = _dataController.GetSeriesAxisPoints(ViewModel.SummarySeriesMember);
			ChartSeriesConfigurator configurator;
			foreach (var item in ViewModel.SeriesTemplates) {
				// One configurator per template is shared by all axis points of that template.
				configurator = ChartSeriesConfigurator.CreateInstance(item, argumentDataMember, IgnoreEmptyArgument);
				foreach (var point in points1) {
					RangeControlSeriesPoint model = new RangeControlSeriesPoint();
					model.SeriesType = item.SeriesType.ToChartSeriesType();
					model.Tag = point;
					// Only the template's first data member feeds the point's values and its
					// RangeSeries.
					model.ValueDataMember = item.DataMembers[0];
					RangeSeries series = new RangeSeries(point, axisY, item.DataMembers[0]);
					configuratorCache.Add(series, configurator);
					ChartMultiDimensionalDataSourceBase dataSource = _dataController.GetDataSourceXPF(series, item);
					((ReadOnlyTypedList)dataSource).Properties.Add(new ChartColorXPFPropertyDescriptor(dataSource));
					model.DataSource = dataSource;
					var color = dataSource.GetFirstArgumentColor();
					var isBubbleChart = item.SeriesType == ChartSeriesViewModelType.Bubble;
					// For bubble series, the color is converted with the bubble flag set.
					model.ArgumentColor = ColorHelper.FromColor(color, isBubbleChart);
					points.Add(model);
				}
			}
			return points;
		}
		void SetRange(object left, object right) {
			// A partial update is raised only when the controller reports that the range actually
			// changed.
			bool changed = RangeController.SetRange(left, right);
			if (changed)
				RaiseChanged(false, true, true, XpfItemDataUpdateType.Partial);
		}
		public bool ValidateSelectionRange(object selectionStart, object selectionEnd) {
			return IsValid && ValidateRangeInfo(GetNormalizedInfo(selectionStart, selectionEnd));
		}
		/// <summary>
		/// Rebuilds the scale for a new width. With an old scale of the same type, the current
		/// range is normalized on the old scale and turned back into interval values, those are
		/// applied to the new scale, and the controller range is reset to the new scale's bounds.
		/// On the first build, a pending SelectionStart/SelectionEnd pair is used, or else the
		/// controller's current range. An old scale of a different type is replaced without
		/// carrying the selection over.
		/// </summary>
		public void UpdateScale(double width) {
			IRangeClientScale newScale = RangeClientHelper.CreateScale(_rangeData, true);
			// When the range data yields no scale, the old scale stays in place.
			if (newScale == null)
				return;
			newScale.GetRuler(width);
			if (_scale != null) {
				if (_scale.GetType() == newScale.GetType()) {
					RangeFilterSelection selection = GetCurrentRange();
					// Interval values are switched off while the normalized bounds are read. They
					// are switched back on before the conversion back, because
					// UpdateScaleSelection casts its arguments to IntervalValue.
					_scale.UseIntervalValues = false;
					double minValue = _scale.GetNormalizedMinValue(selection.Minimum);
					double maxValue = _scale.GetNormalizedMaxValue(selection.Maximum);
					_scale.UseIntervalValues = true;
					UpdateScaleSelection(newScale, _scale.GetMinValue(minValue), _scale.GetMaxValue(maxValue));
					SetRange(((IntervalValue)newScale.Min).Left, ((IntervalValue)newScale.Max).Right);
				}
			}
			else
				if (SelectionStart != null && SelectionEnd != null) {
					UpdateScaleSelection(newScale, SelectionStart, SelectionEnd);
				}
				else {
					RangeFilterSelection currentRange = GetCurrentRange();
					newScale.UseIntervalValues = false;
					double startNormalizedValue = newScale.GetNormalizedMinValue(currentRange.Minimum);
					double endNormalizedValue = newScale.GetNormalizedMaxValue(currentRange.Maximum);
					newScale.UseIntervalValues = true;
					object minValue = newScale.GetValue(startNormalizedValue);
					object maxValue = newScale.GetValue(endNormalizedValue);
					UpdateScaleSelection(newScale, minValue, maxValue);
				}
			_scale = newScale;
		}
		/// <summary>
		/// Applies the two normalized positions as the new scale's range; the validation result is
		/// ignored.
		/// </summary>
		void UpdateScaleSelection(IRangeClientScale newScale, object min, object max) {
			newScale.ValidateRange(new NormalizedRangeInfo(((IntervalValue)min).NormalizedValue, ((IntervalValue)max).NormalizedValue, RangeControlValidationType.Range, ChangedBoundType.Both));
		}
		protected override InteractivityControllerBase CreateInteractivityController(DataDashboardItem dataDashboardItem) {
			return new RangeFilterInteractivityController((RangeFilterDashboardItem)dataDashboardItem, this);
		}
		protected override DashboardItemDataInfo LoadDataCore(XpfItemState state) {
			return XpfDataService.GetDashboardItemData(state);
		}
		protected override void OnClearMasterFilter() {
			base.OnClearMasterFilter();
			// Resets the scale selection to the full normalized span, 0 to 1, and a new
			// ChangeToken signals the reset.
			ValidateRangeInfo(new NormalizedRangeInfo(0.0, 1.0, RangeControlValidationType.Selection, ChangedBoundType.Both));
			ChangeToken = new object();
			DateTimePeriodSelectedItem = null;
		}
		protected override void OnDataLoaded(DashboardItemDataInfo result) {
			RangeFilterDashboardItemViewModel itemViewModel = (RangeFilterDashboardItemViewModel)result.ViewModel;
			MultiDimensionalData multiDimensionalData = result.MDData;
			// A new controller is built on every load, but it shares the same configurator cache.
			_dataController = new RangeFilterViewerDataController(itemViewModel, multiDimensionalData, configuratorCache, new Dictionary<string, System.Collections.IList>(), false);
			_formatter = new RangeFilterFormatter(itemViewModel.Argument, _dataController);
			_rangeData = RangeFilterDataHelper.CreateRangeData(multiDimensionalData, itemViewModel, _formatter);
			// Data is assigned last, so IsReady turns true only once the controller, formatter and
			// range data all exist.
			Data = result;
		}
		protected bool ValidateRangeInfo(NormalizedRangeInfo rangeInfo) {
			// Returns false when no scale exists yet.
			return MayBe.Return(_scale, x => x.ValidateRange(rangeInfo), () => false);
		}
		/// <summary>
		/// ValidateRange may set out-of-range bounds to null in the list, so the controller can
		/// receive null bounds. A new ChangeToken marks every accepted request, even when the
		/// controller reports no change.
		/// </summary>
		public void SetRange(IList<object> range) {
			if (IsValid && ValidateRange(range)) {
				SetRange(range[0], range[1]);
				ChangeToken = new object();
			}
		}
		protected override void OnDateTimePeriodSelectedItemChanged(object newValue) {
			string newName = DateTimePeriodSelectedItem as string;
			if (newName != null) {
				// With the flag down, InvalidateSelectionRange returns early for any selection
				// change made while the period is applied, so such a change neither clears the
				// chosen period nor queues an update.
				IsSelectionRangeValid = false;
				DateTime?[] newPeriod = DateTimePeriodConterter.ToDate(GetPeriod(newName));
				RangeFilterSelection entireRange = GetEntireRange();
				// An open period end falls back to the matching bound of the entire range; for
				// example, a period with only a start gives start through the entire maximum.
				SetRange(new object[] { (object)newPeriod[0] ?? entireRange.Minimum, (object)newPeriod[1] ?? entireRange.Maximum});
				IsSelectionRangeValid = true;
			}
		}
		/// <summary>
		/// Expects the name to match one of the item's periods. A missing start or end limit stays
		/// null, which marks that side as open.
		/// </summary>
		DashboardDateTimePeriod GetPeriod(string name) {
			DateTimePeriodViewModel model = ViewModel.DateTimePeriods.FirstOrDefault(p => p.Name == name);
			DashboardDateTimePeriodLimit startLimit = null;
			DashboardDateTimePeriodLimit endLimit = null;
			if (model.Start != null) {
				var item = model.Start;
				startLimit = new DashboardDateTimePeriodLimit() {
					Date = item.Date,
					Interval = item.Interval,
					Offset = item.Offset,
					Relative = item.Relative
				};
			}
			if (model.End != null) {
				var item = model.End;
				endLimit = new DashboardDateTimePeriodLimit() {
					Date = item.Date,
					Interval = item.Interval,
					Offset = item.Offset,
					Relative = item.Relative
				};
			}
			return new DashboardDateTimePeriod() { Name = model.Name, LeftLimit = startLimit, RightLimit = endLimit };
		}
		/// <summary>
		/// Each non-null bound is normalized on the scale; a null bound keeps 0 or 1. A bound
		/// outside 0..1 is clamped to that end and set to null in the caller's list; for example, a
		/// minimum that normalizes to -0.2 becomes 0 and range[0] becomes null. With year grouping,
		/// a DateTime bound is reduced to its year number first.
		/// </summary>
		bool ValidateRange(IList<object> range) {
			double min = 0.0;
			double max = 1.0;
			if (range[0] != null) {
				object value;
				if (IsYearGroupInterval && range[0] is DateTime)
					value = ((DateTime)range[0]).Year;
				else
					value = range[0];
				min = _scale.GetNormalizedMinValue(value);
				if (min < 0 || min > 1) {
					min = 0;
					range[0] = null;
				}
			}
			if (range[1] != null) {
				object value = null;
				if (IsYearGroupInterval && range[1] is DateTime)
					value = ((DateTime)range[1]).Year;
				else
					value = range[1];
				max = _scale.GetNormalizedMaxValue(value);
				if (max < 0 || max > 1) {
					max = 1;
					range[1] = null;
				}
			}
			return _scale.ValidateRange(new NormalizedRangeInfo(min, max, RangeControlValidationType.Range, ChangedBoundType.Both));
		}
		/// <summary>
		/// The interactivity controller reads and writes the selection only through SelectionStart
		/// and SelectionEnd.
		/// </summary>
		void IRangeInteractivityClient.SetSelection(Tuple<object, object> selection) {
			SelectionStart = selection.Item1;
			SelectionEnd = selection.Item2;
		}
		Tuple<object, object> IRangeInteractivityClient.GetSelection() {
			return new Tuple<object, object>(SelectionStart, SelectionEnd);
		}
		public override System.Collections.Generic.IList<string> GetPdfProperties() {
			return PdfPropertiesContainer.ExportToPdfRangeFilterOptions;
		}
		/// <summary>
		/// The mouse handlers ignore their event arguments and only raise the base notifications.
		/// </summary>
		public void OnMouseUp(EventToCommandEventArgs args) {
			RaiseMouseUp();
		}
		public void OnMouseDown(EventToCommandEventArgs args) {
			RaiseMouseDown();
		}
		public void OnMouseDoubleClick(EventToCommandEventArgs args) {
			RaiseMouseDoubleClick();
		}
		public void OnMouseMove(EventToCommandEventArgs args) {
			RaiseMouseMove();
		}
	}
}
