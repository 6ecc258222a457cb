/*
 * Holds one dashboard item's interactive state. That state is the selected master-filter tuples,
 * the drill-down path as tuples, the drill level, and a DashboardItemState that mirrors both as
 * raw unique values. Subclasses map mouse clicks to DrillDown, SetSingleMasterFilter or
 * SetMultipleMasterFilter. These update the tuple lists and the item state, push the selection to
 * the client through SetSelection, and notify it through RaiseInteractivityPerformed and the two
 * events. OnDataLoaded rebuilds tuples from the saved raw values against newly loaded data.
 * Assigning an empty ItemState resets everything.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardWpf.Model;
using DevExpress.Xpf.Utils;
using Dimension = DevExpress.DashboardCommon.Dimension;

namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// IsDrillUp is true only when DrillUp raises the event; it is false for DrillDown and for a
	/// path restored in OnDataLoaded.
	/// </summary>
	public class DrillDownPerformedEventArgs : EventArgs {
		public IEnumerable<object> DrillDownValues { get; private set; }
		public bool IsDrillUp { get; private set; }
		public DrillDownPerformedEventArgs(IEnumerable<object> drillDownValues, bool isDrillUp) {
			DrillDownValues = drillDownValues;
			IsDrillUp = isDrillUp;
		}
	}
	public abstract class InteractivityBehavior {
		/// <summary>
		/// Linear scan by Equals that returns the index, or -1 when absent; callers use the index
		/// to toggle a tuple or to skip duplicates.
		/// </summary>
		static int Contains(IList<AxisPointTuple> tupleList, AxisPointTuple tuple) {
			for(int i = 0; i < tupleList.Count; i++) {
				if(tupleList[i].Equals(tuple)) {
					return i;
				}
			}
			return -1;
		}
		/// <summary>
		/// Stays null when no element container is passed, so SelectElement needs a container.
		/// </summary>
		readonly IList<string> elementNames;
		readonly IInteractivityClient interactivityClient;
		/// <summary>
		/// Tuples currently selected; UpdateMasterFilterState mirrors them as raw values in
		/// itemState.MasterFilterValues.
		/// </summary>
		readonly List<AxisPointTuple> masterFilterValues = new List<AxisPointTuple>();
		readonly IList<Dimension> interactivityDimensions;
		readonly string[] interactivityAxis;
		/// <summary>
		/// One tuple per drill step. DrillDown and DrillUp keep its count equal to drillDownLevel,
		/// but OnDataLoaded skips levels whose values no axis finds.
		/// </summary>
		readonly List<AxisPointTuple> drillDownValues = new List<AxisPointTuple>();
		DashboardItemState itemState;
		bool allowMultiSelect;
		int drillDownLevel = 0;
		int selectedElementIndex;
		public virtual bool IsMultiSelectButtonVisible { get { return false; } }
		public virtual bool IsClearMasterFilterButtonVisible { get { return false; } }
		public virtual bool IsDrillUpButtonVisible { get { return false; } }
		public bool IsSelectElementButtonVisible { get; private set; }
		public virtual bool IsMultiSelectButtonEnabled { get { return false; } }
		public virtual bool IsClearMasterFilterButtonEnabled { get { return masterFilterValues.Count > 0; } }
		public virtual bool IsDrillUpButtonEnabled { get { return drillDownValues.Count > 0; } }
		public virtual bool IsInteractivityEnabled { get { return true; } }
		public List<AxisPointTuple> MasterFilterValues { get { return masterFilterValues; } }
		public virtual bool IsSetMasterFilterEnabled { get { return false; } }
		/// <summary>
		/// An empty state clears every list, resets the level and clears the client selection. A
		/// non-empty state only adopts its layer index and leaves existing tuples; OnDataLoaded
		/// rebuilds only lists that are still empty.
		/// </summary>
		public DashboardItemState ItemState {
			get { return itemState; }
			set {
				itemState = value;
				if(itemState.IsEmpty()) {
					selectedElementIndex = 0;
					drillDownLevel = 0;
					drillDownValues.Clear();
					masterFilterValues.Clear();
					SetClientSelection();
				}
				else
					selectedElementIndex = itemState.SelectedLayerIndex;
			}
		}
		protected virtual bool IsDrillDownEnabled { get { return false; } }
		protected virtual bool IsDrillDownMasterFilterAffectsItems { get { return false; } }
		/// <summary>
		/// With three dimensions at level 1, this returns the second dimension.
		/// </summary>
		protected Dimension CurrentDrillDownDimension { get { return interactivityDimensions[drillDownLevel]; } }
		public event EventHandler<DrillDownPerformedEventArgs> DrillDownPerformed;
		public event EventHandler MasterFilterSet;
		protected InteractivityBehavior(IInteractivityClient interactivityClient, string itemName, IList<Dimension> interactivityDimensions, string[] targetAxis, IElementContainer elementContainer) {
			this.interactivityClient = interactivityClient;
			itemState = new DashboardItemState(itemName);
			this.interactivityDimensions = interactivityDimensions;
			interactivityAxis = targetAxis;
			if(elementContainer != null) {
				elementNames = elementContainer.ElementNames;
				selectedElementIndex = elementContainer.SelectedElementIndex;
				IsSelectElementButtonVisible = elementContainer.ElementSelectionEnabled;
			}
		}
		/// <summary>
		/// Restores tuples from saved raw values only when the matching tuple list is empty, so
		/// reloading data does not duplicate entries.
		/// </summary>
		public virtual void OnDataLoaded(MultiDimensionalData mDData) {
			if(!itemState.IsEmpty()) {
				// This local is the saved list of raw values; this.drillDownValues is the tuple
				// field.
				List<object> drillDownValues = itemState.DrillDownValues;
				// CanDrillDown is checked against the current level, before the level is
				// overwritten with the saved path length.
				if(drillDownValues != null && drillDownValues.Count > 0 && CanDrillDown() && this.drillDownValues.Count == 0 ) {
					drillDownLevel = drillDownValues.Count;
					for(int i = 0; i < drillDownValues.Count; i++) {
						List<AxisPoint> axisPoints = new List<AxisPoint>();
						// For saved path [2020, Q1], step 0 looks up [2020] and step 1 looks up
						// [2020, Q1]; the points found on each axis are merged into one tuple per
						// step.
						object[] levelPath = drillDownValues.Take(i + 1).ToArray();
						foreach(string axis in interactivityAxis) {
							// Axes missing the value in the new data are skipped, so the tuple may
							// hold fewer points than axes.
							AxisPoint axisPoint = mDData.GetAxisPointByUniqueValues(axis, levelPath);
							if(axisPoint != null)
								axisPoints.Add(axisPoint);
						}
						if(axisPoints.Count > 0)
							this.drillDownValues.Add(mDData.CreateTuple(axisPoints));
					}
					if(DrillDownPerformed != null)
						DrillDownPerformed(this, new DrillDownPerformedEventArgs(drillDownValues, false));
				}
				// Each saved row is prefixed with the drill path, so path [2020] and row [Q1] look
				// up [2020, Q1]. Every point found becomes its own single-point tuple, so two axes
				// can yield two tuples for one row.
				List<object[]> itemMasterFilterValues = itemState.MasterFilterValues;
				if(itemMasterFilterValues != null && itemMasterFilterValues.Count > 0 && masterFilterValues.Count == 0) {
					foreach(string axis in interactivityAxis) {
						List<AxisPoint> axisPoints = new List<AxisPoint>();
						for(int i = 0; i < itemMasterFilterValues.Count; i++) {
							object[] itemUniqueValues = itemMasterFilterValues[i];
							if(drillDownValues != null && drillDownValues.Count > 0)
								itemUniqueValues = drillDownValues.Concat(itemUniqueValues).ToArray();
							AxisPoint axisPoint = mDData.GetAxisPointByUniqueValues(axis, itemUniqueValues);
							if(axisPoint != null)
								axisPoints.Add(axisPoint);
						}
						if(axisPoints.Count > 0)
							masterFilterValues.AddRange(axisPoints.Select(p => new AxisPointTuple(p)));
					}
				}
			}
			if(masterFilterValues.Count > 0)
				SetClientSelection();
		}
		/// <summary>
		/// Clears the selection and the saved values, then asks for affected items to update
		/// without selecting this item as a filter source.
		/// </summary>
		public void ClearMasterFilter() {
			ClearMasterFilterValues();
			SetClientSelection();
			RaiseInteractivityPerformed(false, true, true);
		}
		public void DrillUp() {
			if(this.drillDownLevel > 0) {
				// Runs before the last level is removed, so an override still sees the tuple of
				// the level being left.
				ClearDrillDownFilterValues(drillDownValues);
				int level = this.drillDownLevel - 1;
				// Both lists are trimmed at the same index so the tuple path and the saved raw
				// path stay aligned.
				drillDownValues.RemoveAt(level);
				itemState.DrillDownValues.RemoveAt(level);
				this.drillDownLevel = level;
				RaiseInteractivityPerformed(true, true, true);
				if(DrillDownPerformed != null)
					DrillDownPerformed(this, new DrillDownPerformedEventArgs(itemState.DrillDownValues, true));
			}
		}
		/// <summary>
		/// Does nothing here; only behaviors that allow filtering override it.
		/// </summary>
		public virtual void SetMasterFilter(IList<AxisPointTuple> axisPointTuples) {
		}
		/// <summary>
		/// While the mode is on, SetMultipleMasterFilter collects tuples without committing.
		/// Turning it off commits the collected selection with a forced update.
		/// </summary>
		public void MultiSelect() {
			allowMultiSelect = !allowMultiSelect;
			if(!allowMultiSelect)
				PerformMasterFilter(true);
		}
		public void SelectElement(string elementName) {
			// An unknown name gives IndexOf -1.
			itemState.SelectedLayerIndex = elementNames.IndexOf(elementName);
			SetChangeReason(true, false, true);
		}
		public IList<DimensionFilterValues> GetMasterFilterValues() {
			return itemState.GetMasterFilterValues(interactivityDimensions, interactivityClient, IsDrillDownEnabled, drillDownLevel, IsSetMasterFilterEnabled);
		}
		/// <summary>
		/// Copies level, path, selection and item state from another behavior; the multi-select
		/// mode is not copied.
		/// </summary>
		public void Assign(InteractivityBehavior interactivityBehavior) {
			itemState.Assign(interactivityBehavior.ItemState);
			selectedElementIndex = interactivityBehavior.selectedElementIndex;
			drillDownLevel = interactivityBehavior.drillDownLevel;
			drillDownValues.Clear();
			drillDownValues.AddRange(interactivityBehavior.drillDownValues);
			masterFilterValues.Clear();
			masterFilterValues.AddRange(interactivityBehavior.masterFilterValues);
		}
		public void FillDrillDownFilterValues(List<DimensionFilterValues> filterValues, List<object> drillDownValues) {
			// The whole path is passed as a single row of values.
			InteractivityExtensions.FillMasterFilterValues(new List<object[]>() { drillDownValues.ToArray() }, interactivityClient, interactivityDimensions, filterValues, true);
		}
		/// <summary>
		/// Keeps an existing selection. Otherwise it picks the first point of the current drill
		/// dimension, or, without drill-down, on each axis the first point of the deepest dimension
		/// that is also an interactivity dimension. First and Last throw when the data has no such
		/// point.
		/// </summary>
		protected void SetDefaultSingleMasterFilter(MultiDimensionalData mDData) {
			if(masterFilterValues.Count > 0)
				SetClientSelection();
			else if(interactivityDimensions.Count > 0 && interactivityAxis.Length > 0) {
				List<AxisPoint> axisPoints = new List<AxisPoint>();
				if(IsDrillDownEnabled) {
					string axisUniqueId = CurrentDrillDownDimension.UniqueId;
					axisPoints.Add(mDData.GetAxisPointsByDimensionId(axisUniqueId).First());
				}
				else {
					List<string> interactivityDataMembers = interactivityDimensions.Select(d => d.UniqueId).ToList();
					foreach(string axis in interactivityAxis) {
						DimensionDescriptorCollection dimensions = mDData.GetDimensions(axis);
						string dimensionId = dimensions.Last(d => interactivityDataMembers.Contains(d.ID)).ID;
						axisPoints.Add(mDData.GetAxisPointsByDimensionId(dimensionId).First());
					}
				}
				// Passing false makes this a single-select replace, and nothing is committed to
				// other items here.
				SetMasterFilterValue(mDData.CreateTuple(axisPoints), false);
			}
		}
		/// <summary>
		/// Commits even when the tuple was already selected and SetMasterFilterValue changed
		/// nothing.
		/// </summary>
		protected void SetSingleMasterFilter(AxisPointTuple axisPointTuple) {
			SetMasterFilterValue(axisPointTuple, false);
			PerformMasterFilter(false);
		}
		/// <summary>
		/// A plain click clears the selection and then adds the tuple. Ctrl, Shift or multi-select
		/// mode toggle tuples into the current selection instead. With {A} selected, a plain click
		/// on A leaves {A}, and a Ctrl-click on A leaves {}.
		/// </summary>
		protected void SetMultipleMasterFilter(IList<AxisPointTuple> axisPointTuples, bool forceUpdate = true) {
			bool isMultiSelect = allowMultiSelect || KeyboardHelper.IsControlPressed || KeyboardHelper.IsShiftPressed;
			if(!isMultiSelect)
				masterFilterValues.Clear();
			foreach(AxisPointTuple axisPointTuple in axisPointTuples)
				SetMasterFilterValue(axisPointTuple, true);
			// In multi-select mode the commit waits until MultiSelect turns the mode off.
			if(!allowMultiSelect)
				PerformMasterFilter(forceUpdate);
		}
		/// <summary>
		/// With three dimensions, levels 0 and 1 can drill and level 2 cannot.
		/// </summary>
		protected internal bool CanDrillDown() {
			return drillDownLevel < (interactivityDimensions.Count - 1);
		}
		public void DrillDown(AxisPointTuple axisPointTuple, bool forceUpdate = true) {
			if(!CanDrillDown())
				return;
			// A tuple already on the path is ignored, so repeated double-clicks do not add levels.
			int index = Contains(drillDownValues, axisPointTuple);
			if(index == -1) {
				ClearMasterFilterValues();
				drillDownValues.Add(axisPointTuple);
				this.drillDownLevel++;
				// Only the first axis point's value is saved for each level.
				itemState.DrillDownValues.Add(axisPointTuple.AxisPoints[0].UniqueValue);
				RaiseInteractivityPerformed(true, IsDrillDownMasterFilterAffectsItems, forceUpdate);
				if(DrillDownPerformed != null)
					DrillDownPerformed(this, new DrillDownPerformedEventArgs(itemState.DrillDownValues, false));
			}
		}
		/// <summary>
		/// Multi-select toggles the tuple. Single-select replaces the selection, but reselecting an
		/// already selected tuple changes nothing and does not touch the client.
		/// </summary>
		protected void SetMasterFilterValue(AxisPointTuple axisPointTuple, bool isMultiSelect) {
			int index = Contains(masterFilterValues, axisPointTuple);
			if(isMultiSelect) {
				if(index == -1)
					masterFilterValues.Add(axisPointTuple);
				else
					masterFilterValues.RemoveAt(index);
				UpdateMasterFilterState();
				SetClientSelection();
			}
			else {
				if(index == -1) {
					masterFilterValues.Clear();
					masterFilterValues.Add(axisPointTuple);
					UpdateMasterFilterState();
					SetClientSelection();
				}
			}
		}
		void SetClientSelection() {
			interactivityClient.SetSelection(masterFilterValues);
		}
		/// <summary>
		/// Rewrites the saved rows from the tuples. With drill-down, each tuple saves its first
		/// point's value. Otherwise it saves every value on each axis point's RootPath, across all
		/// axes.
		/// </summary>
		void UpdateMasterFilterState() {
			itemState.MasterFilterValues.Clear();
			foreach(AxisPointTuple axisPointTuple in masterFilterValues) {
				if(IsDrillDownEnabled)
					itemState.MasterFilterValues.Add(new object[] { axisPointTuple.AxisPoints[0].UniqueValue });
				else {
					List<object> values = new List<object>();
					foreach(string axis in interactivityAxis) {
						foreach(var auxAxisPoint in axisPointTuple.GetAxisPoint(axis).RootPath)
							values.Add(auxAxisPoint.UniqueValue);
					}
					// With clusters, the first two values are read as latitude and longitude. The
					// points of the matching cluster are saved as rows in place of the tuple.
					if(interactivityClient.ClustersContent != null) {
						DevExpress.DashboardCommon.Native.DashboardRestfulService.ClusterDto clusterDto = interactivityClient.ClustersContent.FirstOrDefault(content => content.Cluster.Latitude == (double)values[0] && content.Cluster.Longitude == (double)values[1]);
						itemState.MasterFilterValues.AddRange(clusterDto.Points.AsSelectionRows().Select(row => row.AsEnumerable().ToArray()));
					}
					else {
						itemState.MasterFilterValues.Add(values.ToArray());
					}
				}
			}
		}
		/// <summary>
		/// Does not update the client selection; callers push it when needed.
		/// </summary>
		protected void ClearMasterFilterValues() {
			masterFilterValues.Clear();
			itemState.MasterFilterValues.Clear();
		}
		/// <summary>
		/// Hook that DrillUp calls before removing the last level; the base version only clears the
		/// selection.
		/// </summary>
		protected virtual void ClearDrillDownFilterValues(List<AxisPointTuple> drillDownValues) {
			ClearMasterFilterValues();
		}
		/// <summary>
		/// Asks affected items to update, then raises MasterFilterSet.
		/// </summary>
		void PerformMasterFilter(bool forceUpdate) {
			SetChangeReason(false, true, forceUpdate);
			if(MasterFilterSet != null)
				MasterFilterSet(this, new EventArgs());
		}
		void SetChangeReason(bool selectMasterFilterItem, bool selectAffectedItems, bool forceUpdate) {
			RaiseInteractivityPerformed(selectMasterFilterItem, selectAffectedItems, forceUpdate);
		}
		void RaiseInteractivityPerformed(bool selectMasterFilterItem, bool selectAffectedItems, bool forceUpdate) {
			interactivityClient.RaiseInteractivityPerformed(selectMasterFilterItem, selectAffectedItems, forceUpdate);
		}
		public abstract void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples);
		public abstract void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple);
	}
}
