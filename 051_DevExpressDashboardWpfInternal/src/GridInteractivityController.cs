/*
 * Links a grid dashboard item's rows to master filtering and drill-down. The constructor picks a
 * selection behavior from the item's master filter mode. Mouse clicks, DrillDown and DrillUp
 * change the shared itemState and drillDownLevel, push the drill path to the base class's
 * drill-down controller, and notify the selection client and listeners. Row handles and axis point
 * tuples are turned into value arrays and back through the selection client. That same client is
 * what GetValues, GetValueIndex and GetCurrentMasterFilterValues read from.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardCommon.ViewerData;
using System.Collections;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.DashboardWpf.Internal {
    public class GridInteractivityController : ItemInteractivityController, IGridInteractivityController, IGridVisualInteractivityController {
        readonly IGridInteractivityClient selectionClient;
        readonly DashboardItemMasterFilterMode masterFilterMode;
        readonly bool isDrillDownEnabled;
        /// <summary>
        /// Selection dimensions in drill order: while drilling, the dimension at index
        /// drillDownLevel supplies a clicked row's value, and the last one is the deepest level.
        /// </summary>
        readonly IList<Dimension> interactivityDimensions;
        readonly GridInteractivityBehavior interactivityBehavior;

        DashboardItemState itemState;
        /// <summary>
        /// Number of drill steps taken. PerformDrillDown, DrillUp and OnDataLoaded keep it equal to
        /// the count of itemState.DrillDownValues.
        /// </summary>
        int drillDownLevel;

        public IList SelectedItems { get { return interactivityBehavior.SelectedItems; } }
        public object CurrentItem { get { return interactivityBehavior.CurrentItem; } set { interactivityBehavior.CurrentItem = value; } }

        public override DashboardItemState ItemState {
            get { return itemState; }
            set {
                itemState = value;
                // An empty state resets drilling to the top level and drops the behavior's
                // selection. The two-argument SetDrillDownState call uses its default, so
                // DrillDownPerformed is raised here.
                if(itemState.IsEmpty()) {
                    drillDownLevel = 0;
                    SetDrillDownState(new DrillDownPerformedEventArgs(itemState.DrillDownValues, false));
                    interactivityBehavior.ClearMasterFilter();
                }
            }
        }

        /// <summary>
        /// Multi-select and clear-filter buttons exist only in Multiple mode. Clearing is enabled
        /// only while at least one filter value is stored.
        /// </summary>
        public override bool IsMultiSelectButtonVisible { get { return IsMultipleMasterFilterMode; } }
        public override bool IsClearMasterFilterButtonVisible { get { return IsMultipleMasterFilterMode; } }
        public override bool IsDrillUpButtonVisible { get { return isDrillDownEnabled; } }
        public override bool IsMultiSelectButtonEnabled { get { return IsMultipleMasterFilterMode; } }
        public override bool IsClearMasterFilterButtonEnabled { get { return IsMultipleMasterFilterMode && itemState.MasterFilterValues.Count > 0; } }
        public override bool IsDrillUpButtonEnabled { get { return itemState.DrillDownValues.Count > 0; } }
        public override bool IsInteractivityEnabled { get { return CanPerformDrillDown || !IsMasterFilterDisabled; } }
        /// <summary>
        /// Drilling stops at the last dimension: with three dimensions, levels 0 and 1 may drill,
        /// level 2 may not.
        /// </summary>
        public override bool CanPerformDrillDown { get { return isDrillDownEnabled && drillDownLevel < interactivityDimensions.Count - 1; } }
        public override bool CanSetMasterFilter { get { return !IsMasterFilterDisabled; } }

        bool IsMultipleMasterFilterMode { get { return masterFilterMode == DashboardItemMasterFilterMode.Multiple; } }
        bool IsMasterFilterDisabled { get { return masterFilterMode == DashboardItemMasterFilterMode.None; } }

        public GridInteractivityController(string[] targetAxis, IGridInteractivityClient selectionClient, DataDashboardItem gridDashboardItem)
            : base(targetAxis, gridDashboardItem) {
            this.selectionClient = selectionClient;
            this.itemState = new DashboardItemState(gridDashboardItem.ComponentName);
            this.masterFilterMode = gridDashboardItem.MasterFilterMode;
            // Single and Multiple get selection behaviors, and None falls to the non-interactive
            // one. IsMasterFilterDisabled and CanSetMasterFilter read the same mode.
            switch(masterFilterMode) {
                case DashboardItemMasterFilterMode.Single:
                    this.interactivityBehavior = new GridSingleFilterInteractivityBehavior(this);
                    break;
                case DashboardItemMasterFilterMode.Multiple:
                    this.interactivityBehavior = new GridMultipleFilterInteractivityBehavior(this);
                    break;
                default:
                    this.interactivityBehavior = new GridNonInteractivityBehavior(this);
                    break;
            }
            this.isDrillDownEnabled = gridDashboardItem.IsDrillDownEnabled;
            this.interactivityDimensions = gridDashboardItem.SelectionDimensionList;
        }
        public void ProcessMouseDoubleClick(int rowHandle) {
            PerformDrillDown(rowHandle);
        }
        public void ProcessMouseClick(int rowHandle) {
            // With master filtering off, a single click drills down. Otherwise a single click is
            // left to the selection behavior.
            if(IsMasterFilterDisabled)
                PerformDrillDown(rowHandle);
        }
        void PerformDrillDown(int rowHandle) {
            if(CanPerformDrillDown) {
                // Any selection made at the current level is dropped before moving one level
                // deeper.
                ClearMasterFilterValues();
                itemState.DrillDownValues.AddRange(GetValues(rowHandle));
                drillDownLevel++;
                var e = new DrillDownPerformedEventArgs(itemState.DrillDownValues, false);
                // The event is held back here and raised last, so the behavior and the client are
                // updated before DrillDownPerformed listeners run.
                SetDrillDownState(e, false);
                interactivityBehavior.BeforeDrillDown();
                selectionClient.RaiseInteractivityPerformed(true, !IsMasterFilterDisabled, true);
                RaiseDrillDownPerformed(e);
            }
        }
        public override void OnDataLoaded(MultiDimensionalData mDData) {
            base.OnDataLoaded(mDData);
            // After data loads, a restored state that already holds a drill path (level still 0)
            // is re-applied. The level is set from the path length, and the drill-down controller
            // receives the path with the event raised.
            if(!itemState.IsEmpty() && drillDownLevel == 0 && itemState.DrillDownValues != null && itemState.DrillDownValues.Count > 0 && CanPerformDrillDown) {
                drillDownLevel = itemState.DrillDownValues.Count;
                SetDrillDownState(new DrillDownPerformedEventArgs(itemState.DrillDownValues, false), true);
            }
            interactivityBehavior.OnDataLoaded();
        }
        public override void ClearMasterFilter() {
            base.ClearMasterFilter();
            interactivityBehavior.ClearMasterFilter();
            RaiseMasterFilterCleared();
        }
        public override void DrillUp() {
            base.DrillUp();
            int drillDownValuesCount = itemState.DrillDownValues.Count;
            if(drillDownValuesCount > 0) {
                ClearMasterFilterValues();
                int valueIndex = drillDownValuesCount - 1;
                // Unless master filtering is off, the value being drilled up from becomes the
                // selection. With DrillDownValues [A, B], drilling up leaves [A] and a master
                // filter of [B].
                if(masterFilterMode != DashboardItemMasterFilterMode.None)
                    itemState.MasterFilterValues.Add( new object[] { itemState.DrillDownValues[valueIndex] });
                itemState.DrillDownValues.RemoveAt(valueIndex);
                drillDownLevel--;
                var e = new DrillDownPerformedEventArgs(itemState.DrillDownValues, true);
                SetDrillDownState(e, false);
                selectionClient.RaiseInteractivityPerformed(true, !IsMasterFilterDisabled, true);
                RaiseDrillDownPerformed(e);
            }
        }
        public override void DrillDown(AxisPointTuple tuple) {
            base.DrillDown(tuple);
            PerformDrillDown(GetValueIndex(tuple));
        }
        public void BeginUpdate() {
            interactivityBehavior.BeginUpdate();
        }
        public void EndUpdate() {
            interactivityBehavior.EndUpdate();
        }
        public override IList<DimensionFilterValues> GetMasterFilterValues() {
            return itemState.GetMasterFilterValues(interactivityDimensions, selectionClient, isDrillDownEnabled, drillDownLevel, !IsMasterFilterDisabled);
        }
        public override List<AxisPointTuple> GetCurrentMasterFilterValues() {
            if(ItemState.MasterFilterValues.Count > 0) {
                return ItemState.MasterFilterValues.Select(values => {
                    // Each stored filter row is prefixed with the drill path before being turned
                    // into a tuple. Path [A] and filter [B] give [A, B].
                    object[] item = new object[itemState.DrillDownValues.Count + values.Length];
                    for(int i = 0; i < itemState.DrillDownValues.Count; i++) {
                        item[i] = itemState.DrillDownValues[i];
                    }
                    for(int i = 0; i < values.Length; i++) {
                        item[i + itemState.DrillDownValues.Count] = values[i];
                    }
                    return selectionClient.GetTuple(item);
                }).ToList();
            }
            return new List<AxisPointTuple>();
        }
        public override void Assign(InteractivityControllerBase controller) {
            base.Assign(controller);
            itemState.Assign(controller.ItemState);
            // Only works with another GridInteractivityController; any other type makes the cast
            // throw.
            var gridController = (GridInteractivityController)controller;
            interactivityBehavior.Assign(gridController.interactivityBehavior);
            this.drillDownLevel = gridController.drillDownLevel;
        }
        public void UpdateSelection(List<AxisPointTuple> tuples) {
            interactivityBehavior.UpdateSelection(tuples.Select(t => GetValueIndex(t)).ToList());
        }
        protected override void FillDrillDownFilterValues(List<DimensionFilterValues> filterValues, List<object> drillDownValues) {
            // The drill path is wrapped as a single master filter row so the shared fill routine
            // can build the dimension filter values.
            var tempMasterFilterValues = new List<object[]> { drillDownValues.ToArray() };
            tempMasterFilterValues.FillMasterFilterValues(selectionClient, interactivityDimensions, filterValues, true);
        }
        void ClearMasterFilterValues() {
            itemState.MasterFilterValues.Clear();
        }
        public object[] GetValues(int rowHandle) {
            // While drilling, only the current level's dimension value is returned, since earlier
            // levels are already in DrillDownValues.
            if(isDrillDownEnabled) {
                var lastAxisPoint = (AxisPoint)selectionClient.GetDataRowValue(rowHandle, interactivityDimensions[drillDownLevel].UniqueId);
                if(lastAxisPoint == null) 
                    return null;
                return new object[] { lastAxisPoint.UniqueValue };
            } else {
                // Without drill-down, the full path is returned: the unique values of each point
                // in the last dimension's RootPath. A null axis point gives null in both branches.
                var lastAxisPoint = (AxisPoint)selectionClient.GetDataRowValue(rowHandle, interactivityDimensions.Last().UniqueId);
                if(lastAxisPoint == null) 
                    return null;
                return lastAxisPoint.RootPath.Select(ap => ap.UniqueValue).ToArray();
            }
        }
        int GetValueIndex(object[] value) {
            return selectionClient.GetValueIndex(value);
        }
        int GetValueIndex(AxisPointTuple tuple) {
            // Only the tuple's first axis point is used; its RootPath values are looked up as a
            // row index by the client.
            return GetValueIndex(tuple.AxisPoints[0].RootPath.Select(p => p.UniqueValue).ToArray());
        }
        #region IGridInteractivityController
        object[] IGridInteractivityController.GetValues(int rowHandle) {
            return GetValues(rowHandle);
        }
        int IGridInteractivityController.GetValueIndex(object[] value) {
            return GetValueIndex(value);
        }
        /// <summary>
        /// Tells the client that the selection changed and that interactivity happened (arguments
        /// false, true, false), then raises the base MasterFilterSet event.
        /// </summary>
        void IGridInteractivityController.RaiseMasterFilterSet() {
            selectionClient.OnSelectionChanged();
            selectionClient.RaiseInteractivityPerformed(false, true, false);
            RaiseMasterFilterSet();
        }
        #endregion
    }
}
