/*
 * Interactivity controller for a range filter item, keeping its selection as minimum and maximum
 * bounds in the item state's RangeFilterState. OnDataLoaded records the full data span and, when
 * no selection exists yet, seeds one from the default period or the whole span. SetRange applies a
 * user selection and raises the master filter event only when a bound changed. While the selection
 * equals the full span, no filter value is reported and clearing stays disabled. Assign copies
 * both bounds and the client's visual selection from another controller.
 */
using System;
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardCommon.Service;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.Viewer;

namespace DevExpress.DashboardWpf.Internal {
	public class RangeFilterInteractivityController : InteractivityControllerBase {
		readonly IRangeInteractivityClient interactivityClient;
		readonly RangeFilterDashboardItem range;
		DashboardItemState itemState;
		/// <summary>
		/// Full data span from the last OnDataLoaded; null until data has loaded.
		/// </summary>
		object startValue, endValue;

		public override DashboardItemState ItemState {
			get { return itemState; }
			set {
				itemState = value;
				// Assigning an empty state also clears the client's visual selection.
				if (itemState.IsEmpty()) {
					interactivityClient.SetSelection(new Tuple<object, object>(null, null));
				}
			}
		}
		public override bool IsInteractivityEnabled {
			get { return true; }
		}
		public override bool IsClearMasterFilterButtonVisible {
			get { return true; }
		}
		public override bool IsClearMasterFilterButtonEnabled {
			get {
				if (startValue == null || endValue == null) return false;
				// Example: span 1..10 with selection 1..10 leaves clearing disabled; selection
				// 3..10 enables it.
				return !itemState.RangeFilterState.IsEmpty && (!startValue.Equals(itemState.RangeFilterState.Selection.Minimum) ||
					!endValue.Equals(itemState.RangeFilterState.Selection.Maximum));
			}
		}

		public RangeFilterInteractivityController(RangeFilterDashboardItem range, IRangeInteractivityClient interactivityClient)
			: base(range.MasterFilterMode) {
			this.interactivityClient = interactivityClient;
			this.range = range;
			this.itemState = new DashboardItemState(range.ComponentName);
		}
		public bool SetRange(object left, object right) {
			// Resets the period name on change, since a hand-set range no longer matches a named
			// period.
			if (SetItemState(left, right, true)) {
				RaiseMasterFilterSet();
				return true;
			}
			return false;
		}
		public RangeFilterSelection GetCurrentRange() {
			// An empty range state falls back to the full data span.
			if (itemState.RangeFilterState.IsEmpty) {
				return GetEntireRange();
			}
			return new RangeFilterSelection(itemState.RangeFilterState.Selection.Minimum, itemState.RangeFilterState.Selection.Maximum);
		}
		public RangeFilterSelection GetEntireRange() {
			return new RangeFilterSelection(startValue, endValue);
		}
		public override void OnDataLoaded(MultiDimensionalData mDData) {
			base.OnDataLoaded(mDData);
			RangeClientScaleData scaleData = RangeFilterDataHelper.CreateScaleData(mDData);
			startValue = scaleData.StartValue;
			endValue = scaleData.EndValue;
			// A selection is seeded only when none exists, so a state restored before loading is
			// kept. Seeding passes false, keeping the period name just set.
			if (itemState.RangeFilterState != null && itemState.RangeFilterState.IsEmpty) {
				if (!string.IsNullOrEmpty(range.DefaultDateTimePeriodName)) {
					itemState.RangeFilterState.PeriodName = range.DefaultDateTimePeriodName;
					// The default period is resolved against the loaded span; a null result falls
					// back to the whole span.
					object[] rangePeriodSelection = DashboardExportModelConfigurator.GetRangePeriodSelection(range, range.DefaultDateTimePeriodName, new object[] { startValue, endValue });
					if (rangePeriodSelection != null) {
						SetItemState(rangePeriodSelection[0], rangePeriodSelection[1], false);
					} else {
						SetItemState(startValue, endValue, false);
					}
				} else {
					SetItemState(startValue, endValue, false);
				}
			}
		}
		public override IList<DimensionFilterValues> GetMasterFilterValues() {
			List<DimensionFilterValues> filterValues = new List<DimensionFilterValues>();
			Dimension dimension = range.Argument;
			// A full-span selection, or no loaded data, reports no filter values.
			if (dimension == null || IsRangeFilterExpanded()) {
				return filterValues;
			}
			filterValues.Add(new DimensionFilterValues() {
				Name = dimension.DisplayName,
				Truncated = false,
				Values = new List<FormattableValue>() {
					new FormattableValue() {
						Type = MasterFilterValueType.Range,
						Format = interactivityClient.FormatModel,
						RangeLeft = itemState.RangeFilterState.Selection.Minimum,
						RangeRight = itemState.RangeFilterState.Selection.Maximum
					}
				}
			});
			return filterValues;
		}
		bool IsRangeFilterExpanded() {
			if (startValue == null || endValue == null) return true;
			return startValue.Equals(itemState.RangeFilterState.Selection.Minimum) && endValue.Equals(itemState.RangeFilterState.Selection.Maximum);
		}
		bool SetItemState(object left, object right, bool resetPeriodName) {
			bool changed = false;
			// object.Equals handles null bounds, so setting null over null is no change.
			if (!object.Equals(itemState.RangeFilterState.Selection.Minimum, left)) {
				changed = true;
				itemState.RangeFilterState.Selection.Minimum = left;
			}
			if (!object.Equals(itemState.RangeFilterState.Selection.Maximum, right)) {
				changed = true;
				itemState.RangeFilterState.Selection.Maximum = right;
			}
			if (resetPeriodName) {
				if (changed) {
					itemState.RangeFilterState.PeriodName = null;
				}
			}
			return changed;
		}
		public override void Assign(InteractivityControllerBase controller) {
			base.Assign(controller);
			RangeFilterInteractivityController interactivityController = (RangeFilterInteractivityController)controller;
			object minimum = controller.ItemState.RangeFilterState.Selection.Minimum;
			object maximum = controller.ItemState.RangeFilterState.Selection.Maximum;
			SetItemState(minimum, maximum, false);
			// The visual selection is taken from the other controller's client, so both the state
			// and the displayed range match the source.
			interactivityClient.SetSelection(interactivityController.interactivityClient.GetSelection());
		}
		public override void ClearMasterFilter() {
			base.ClearMasterFilter();
			RaiseMasterFilterCleared();
		}
	}
}
