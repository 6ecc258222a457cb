/*
 * Tracks the master-filter selection of a filter-element item on the single "Default" axis and
 * keeps it in two forms. masterFilterValues holds axis point tuples for the current data, while
 * itemState.MasterFilterValues holds each selection as plain unique values that can be matched
 * against reloaded data. SetFilterValues rewrites both lists together. OnDataLoaded rebuilds the
 * tuples from saved values, applies a default single selection, or selects every point, and then
 * hands the tuples to the client. Clicks and SetMasterFilter replace the selection and raise the
 * interactivity and master-filter events.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System;
	using System.Collections.Generic;
	using System.Linq;
	using DevExpress.Data.Browsing;
	using DevExpress.DashboardCommon;
	using DevExpress.DashboardCommon.ViewerData;
	using DevExpress.DashboardCommon.Native;
	using DevExpress.DashboardCommon.Printing;
	using DevExpress.Data.Filtering;
	using DevExpress.DashboardCommon.Native.DashboardRestfulService;
	public class FilterElementInteractivityController : InteractivityControllerBase {
		readonly string[] interactivityAxis = new string[] { "Default" };
		readonly IInteractivityClient interactivityClient;
		readonly bool setDefaultMasterFilter;
		readonly bool isValid;
		readonly List<AxisPointTuple> masterFilterValues = new List<AxisPointTuple>();
		readonly IList<Dimension> interactivityDimensions;
		DashboardItemState itemState;
		public override DashboardItemState ItemState {
			get {
				return itemState;
			}
			// Replacing the state drops the resolved tuples, so the next OnDataLoaded resolves
			// them again from the new state.
			set {
				itemState = value;
				masterFilterValues.Clear();
			}
		}
		public override bool IsInteractivityEnabled {
			get { return isValid; }
		}
		public FilterElementInteractivityController(IInteractivityClient interactivityClient, FilterElementDashboardItem dashboardItem) : base(dashboardItem.MasterFilterMode) {
			this.interactivityClient = interactivityClient;
			itemState = new DashboardItemState(dashboardItem.ComponentName);
			// A single-selection item that does not show an "all values" option gets a selection
			// from OnDataLoaded when none survives a reload.
			this.setDefaultMasterFilter = dashboardItem.IsSingleSelection && !dashboardItem.ActualShowAllValue;
			// With no selection dimensions, interactivity is reported as disabled and OnDataLoaded
			// does nothing.
			this.isValid = dashboardItem.SelectionDimensionList.Count > 0;
			interactivityDimensions = dashboardItem.SelectionDimensionList;
		}
		public override void OnDataLoaded(MultiDimensionalData mDData) {
			base.OnDataLoaded(mDData);
			if(isValid) {
				// Saved state without resolved tuples, as on a first load or after ItemState was
				// replaced, is mapped back to axis points in the new data; saved values that match
				// no point are silently dropped.
				if(!itemState.IsEmpty() && masterFilterValues.Count == 0) {
					List<object[]> stateValues = itemState.MasterFilterValues;
					if(stateValues != null && stateValues.Count > 0) {
						foreach(string axisName in interactivityAxis) {
							List<AxisPoint> axisPoints = new List<AxisPoint>();
							for(int i = 0; i < stateValues.Count; i++) {
								AxisPoint axisPoint = mDData.GetAxisPointByUniqueValues(axisName, stateValues[i]);
								if(axisPoint != null) {
									axisPoints.Add(axisPoint);
								}
							}
							if(axisPoints.Count > 0) {
								masterFilterValues.AddRange(axisPoints.Select(p => new AxisPointTuple(p)));
							}
						}
					}
				} else if(setDefaultMasterFilter) {
					// Tuples whose axis point is missing from the new data are removed, iterating
					// backwards so removals don't shift unvisited indexes.
					foreach(string axisName in interactivityAxis) {
						for(int i = masterFilterValues.Count - 1; i >= 0; i--) {
							AxisPoint ap = masterFilterValues[i].GetAxisPoint(axisName);
							if(!mDData.GetAxisPoints(axisName).Contains(ap)) {
								masterFilterValues.RemoveAt(i);
							}
						}
					}
					if(masterFilterValues.Count > 0) {
						SetFilterValues(masterFilterValues.ToArray());
					} else {
						List<AxisPoint> axisPoints = new List<AxisPoint>();
						foreach(string axisName in interactivityAxis) {
							// If nothing survives, the first point of the axis's last dimension
							// becomes the default selection.
							string axisPointId = mDData.GetDimensions(axisName).Last().ID;
							axisPoints.Add(mDData.GetAxisPointsByDimensionId(axisPointId).First());
						}
						SetFilterValues(new AxisPointTuple[] { mDData.CreateTuple(axisPoints) });
					}
				} else if(masterFilterValues.Count == 0) {
					// Otherwise, with no current selection, every point on the Default axis is
					// selected; an axis with no points ends up as the exclude-all marker.
					IEnumerable<AxisPoint> axisPoints = mDData.GetAxisPoints("Default");
					SetFilterValues(axisPoints.Select(p => new AxisPointTuple(p)).ToArray());
				}
				// The client receives the controller's own list rather than a copy.
				interactivityClient.SetSelection(masterFilterValues);
			}
		}
		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			base.ProcessMouseClick(axisPointTuples);
			SetFilterValues(axisPointTuples.ToArray());
			interactivityClient.RaiseInteractivityPerformed(false, true, false);
			RaiseMasterFilterSet();
		}
		public override void Assign(InteractivityControllerBase controller) {
			base.Assign(controller);
			FilterElementInteractivityController typedController = (FilterElementInteractivityController)controller;
			ItemState.Assign(typedController.ItemState);
			masterFilterValues.Clear();
			masterFilterValues.AddRange(typedController.masterFilterValues);
		}
		public override IList<DimensionFilterValues> GetMasterFilterValues() {
			// When nothing is selected, the base implementation answers instead of the item state.
			if(masterFilterValues.Count > 0) { 
				return itemState.GetMasterFilterValues(interactivityDimensions, interactivityClient, false, 0, true);
			}
			return base.GetMasterFilterValues();
		}
		void SetFilterValues(params AxisPointTuple[] axisPointTuples) {
			masterFilterValues.Clear();
			itemState.MasterFilterValues.Clear();
			// An empty selection is stored as one FilterElementExcludingAllFilter marker entry
			// rather than as no entries.
			if(axisPointTuples.Length == 0) {
				itemState.MasterFilterValues.Add(new FilterElementExcludingAllFilter[] { new FilterElementExcludingAllFilter() });
			} else {
				masterFilterValues.AddRange(axisPointTuples);
				foreach(AxisPointTuple masterFilter in masterFilterValues) {
					List<object> values = new List<object>();
					foreach(string axisName in interactivityAxis) {
						// Each tuple is saved as the unique values of every point on its RootPath,
						// which OnDataLoaded later uses with GetAxisPointByUniqueValues.
						foreach(AxisPoint point in masterFilter.GetAxisPoint(axisName).RootPath) {
							values.Add(point.UniqueValue);
						}
					}
					itemState.MasterFilterValues.Add(values.ToArray());
				}
			}
		}
		public override void SetMasterFilter(IList<AxisPointTuple> tuples) {
			SetFilterValues(tuples.ToArray());
			interactivityClient.RaiseInteractivityPerformed(true, true, true);
			RaiseMasterFilterSet();
		}
		public override List<AxisPointTuple> GetCurrentMasterFilterValues() {
			return masterFilterValues;
		}
		/// <summary>
		/// When checked, returns the passed items that are currently selected; otherwise returns
		/// the first item, or null when none were passed.
		/// </summary>
		public object GetSelection(bool isChecked, params FilterElementData[] items) {
			if(isChecked) {
				return ConvertToSelection(items);
			}
			return items.Length > 0 ? items[0] : null;
		}
		IList<FilterElementData> ConvertToSelection(params FilterElementData[] items) {
			// Selection is matched by the unique value of each tuple's first axis point only.
			List<object> values = masterFilterValues.Select(mv => mv.AxisPoints[0].UniqueValue).ToList();
			List<FilterElementData> intersection = new List<FilterElementData>();
			foreach(FilterElementData item in items) {
				if(values.Contains(item.UniqueValue)) {
					intersection.Add(item);
				}
			}
			return intersection;
		}
	}
}
