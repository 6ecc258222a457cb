/*
 * Maps a grid's row selection onto the master filter values kept in the controller's ItemState.
 * There are three variants: no interactivity, a single current row, or a multi-row selection. Rows
 * are addressed by index: Controller.GetValues turns an index into filter values, and
 * GetValueIndex turns values back into an index, with -1 meaning not found. Callers bracket a data
 * reload with BeginUpdate and EndUpdate so the selection is rebuilt from the stored values. A user
 * selection change updates those values and calls PerformMasterFilter to raise the controller's
 * master-filter event.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Linq;
using DevExpress.DashboardCommon;
using DevExpress.Xpf.Core;

namespace DevExpress.DashboardWpf.Internal {
    public abstract class GridInteractivityBehavior {
        readonly IGridInteractivityController controller;
        public abstract object CurrentItem { get; set; }
        public abstract IList SelectedItems { get; }
        public abstract void BeforeDrillDown();
        public abstract void BeginUpdate();
        public abstract void EndUpdate();

        protected IGridInteractivityController Controller {
            get { return controller; }
        }

        protected DashboardItemState ItemState {
            get { return controller.ItemState; }
        }

        protected GridInteractivityBehavior(IGridInteractivityController controller) {
            this.controller = controller;
        }

        public virtual void ClearMasterFilter() { }
        public virtual void OnDataLoaded() { }

        public virtual void Assign(GridInteractivityBehavior gridInteractivityBehavior) { }

        protected void PerformMasterFilter() {
            controller.RaiseMasterFilterSet();
        }

        public virtual void UpdateSelection(List<int> indexes) { }
    }

    /// <summary>
    /// Holds a CurrentItem value but never writes to ItemState or raises the filter event.
    /// </summary>
    public class GridNonInteractivityBehavior : GridInteractivityBehavior {
        public override object CurrentItem { get; set; }
        public override IList SelectedItems {
            get { return null; }
        }

        public GridNonInteractivityBehavior(IGridInteractivityController controller)
            : base(controller) {
        }

        public override void BeforeDrillDown() { }
        public override void BeginUpdate() { }
        public override void EndUpdate() { }
    }

    public class GridSingleFilterInteractivityBehavior : GridInteractivityBehavior {
        /// <summary>
        /// Boxed row index; null when nothing is chosen yet, and -1 when the chosen row yielded no
        /// values.
        /// </summary>
        object currentItem;

        public override IList SelectedItems {
            get { return null; }
        }

        public override object CurrentItem {
            get { return currentItem; }
            set {
                if(object.Equals(value, currentItem))
                    return;
                // A null value does not clear the filter: if an item was set, row 0 becomes
                // current instead.
                if(value == null) {
                    if(currentItem != null)
                        SetCurrentItem(0);
                }
                else {
                    // Any non-null value must be a boxed int, since other types fail this cast.
                    var newValue = (int)value;
                    if(currentItem != null) {
                        var currentIndex = (int)currentItem;
                        if(currentIndex != newValue) SetCurrentItem(newValue);
                    }
                    else SetCurrentItem(newValue);
                }
            }
        }

        void SetCurrentItem(int newValue) {
            // The filter holds at most one row. It is cleared, refilled from the new row and
            // always announced, even when the row gave no values.
            ItemState.MasterFilterValues.Clear();
            var values = Controller.GetValues(newValue);
            if(values == null)
                currentItem = -1;
            else {
                ItemState.MasterFilterValues.Add(values);
                currentItem = newValue;
            }
            PerformMasterFilter();
        }

        public GridSingleFilterInteractivityBehavior(IGridInteractivityController controller)
            : base(controller) {
        }

        public override void BeforeDrillDown() {
            currentItem = null;
        }

        /// <summary>
        /// Re-reads the stored row's index into currentItem without raising the filter event,
        /// because rows can move after a reload.
        /// </summary>
        public override void BeginUpdate() {
            if(ItemState.MasterFilterValues.Count > 0) {
                var index = Controller.GetValueIndex(ItemState.MasterFilterValues[0]);
                if(!object.Equals(currentItem, index))
                    currentItem = index;
            }
        }

        public override void EndUpdate() { }

        public override void ClearMasterFilter() {
            currentItem = null;
        }

        public override void OnDataLoaded() {
            base.OnDataLoaded();
            if(ItemState.MasterFilterValues.Count > 0) {
                var oldValues = ItemState.MasterFilterValues[0];
                List<object> drillDownValues = ItemState.DrillDownValues;
                // The lookup key is the drill-down values followed by the stored values; for
                // example, drill-down [A] with stored [B] looks up [A, B].
                if(drillDownValues != null && drillDownValues.Count > 0)
                    oldValues = drillDownValues.Concat(oldValues).ToArray();
                var newValueIndex = Controller.GetValueIndex(oldValues);
                // A row that can no longer be found clears the filter. A found row is adopted only
                // when nothing is current, so an existing index is kept.
                if(newValueIndex == -1) {
                    ItemState.MasterFilterValues.Clear();
                    currentItem = null;
                }
                else if(currentItem == null)
                    currentItem = newValueIndex;
            }
            // With nothing current, row 0 becomes current and its values are stored without
            // raising the filter event.
            if(currentItem == null) {
                var index = 0;
                currentItem = index;
                var values = Controller.GetValues(index);
                if(values != null)
                    ItemState.MasterFilterValues.Add(values);
            }
        }

        public override void Assign(GridInteractivityBehavior gridInteractivityBehavior) {
            base.Assign(gridInteractivityBehavior);
            currentItem = gridInteractivityBehavior.CurrentItem;
        }

        public override void UpdateSelection(List<int> indexes) {
            // Only the first index counts, and an empty list throws.
            CurrentItem = indexes[0];
        }
    }

    public class GridMultipleFilterInteractivityBehavior : GridInteractivityBehavior {
        /// <summary>
        /// Row indexes; while the handler is attached, every change is mirrored into
        /// ItemState.MasterFilterValues in the same order.
        /// </summary>
        ObservableCollectionCore<int> selection = new ObservableCollectionCore<int>();

        public override IList SelectedItems {
            get { return selection; }
        }

        public override object CurrentItem { get; set; }

        public GridMultipleFilterInteractivityBehavior(IGridInteractivityController controller)
            : base(controller) {
        }

        public override void ClearMasterFilter() {
            selection.Clear();
        }

        public override void BeforeDrillDown() { }

        public override void BeginUpdate() {
            // The collection is detached and replaced so the rebuild below writes nothing back,
            // and SelectedItems now returns the new instance. Rows whose values are no longer
            // found are skipped.
            selection.CollectionChanged -= OnSelectionChanged;

            selection = new ObservableCollectionCore<int>();
            foreach(object[] values in ItemState.MasterFilterValues) {
                var index = Controller.GetValueIndex(values);
                if(index != -1)
                    selection.Add(index);
            }
        }

        /// <summary>
        /// Rewrites the values from the rebuilt selection and reattaches the handler. It must
        /// follow BeginUpdate, otherwise the handler is attached twice.
        /// </summary>
        public override void EndUpdate() {
            ItemState.MasterFilterValues.Clear();
            ItemState.MasterFilterValues.AddRange(GetValues(selection));
            selection.CollectionChanged += OnSelectionChanged;
        }

        public override void Assign(GridInteractivityBehavior gridInteractivityBehavior) {
            base.Assign(gridInteractivityBehavior);
            Assign(gridInteractivityBehavior.SelectedItems);
        }

        /// <summary>
        /// Copies the indexes with the handler detached, so ItemState and the filter event are left
        /// untouched.
        /// </summary>
        void Assign(IList values) {
            selection.CollectionChanged -= OnSelectionChanged;

            selection.Clear();
            foreach(int index in values)
                selection.Add(index);

            selection.CollectionChanged += OnSelectionChanged;
        }

        void OnSelectionChanged(object sender, NotifyCollectionChangedEventArgs e) {
            switch(e.Action) {
                case NotifyCollectionChangedAction.Reset:
                    ItemState.MasterFilterValues.Clear();
                    ItemState.MasterFilterValues.AddRange(GetValues(selection));
                    break;
                case NotifyCollectionChangedAction.Replace:
                    // Index-based edits rely on MasterFilterValues lining up one-to-one with the
                    // selection, which BeginUpdate keeps by adding no -1 row.
                    ItemState.MasterFilterValues.RemoveRange(e.OldStartingIndex, e.OldItems.Count);
                    ItemState.MasterFilterValues.InsertRange(e.NewStartingIndex, GetValues(e.NewItems));
                    break;
                case NotifyCollectionChangedAction.Add:
                    ItemState.MasterFilterValues.AddRange(GetValues(e.NewItems));
                    break;
                // Removal relies on the same one-to-one alignment described for Replace.
                case NotifyCollectionChangedAction.Remove:
                    ItemState.MasterFilterValues.RemoveRange(e.OldStartingIndex, e.OldItems.Count);
                    break;
            }
            PerformMasterFilter();
        }

        /// <summary>
        /// Index -1 produces no entry, so the result can be shorter than rows.
        /// </summary>
        IList<object[]> GetValues(IList rows) {
            var list = new List<object[]>();
            foreach(int index in rows) {
                if(index != -1)
                    list.Add(Controller.GetValues(index));
            }
            return list;
        }

        /// <summary>
        /// Sets the selection silently, then writes all values and raises the filter event once
        /// rather than once per row.
        /// </summary>
        public override void UpdateSelection(List<int> indexes) {
            Assign(indexes);
            ItemState.MasterFilterValues.Clear();
            ItemState.MasterFilterValues.AddRange(GetValues(indexes));
            PerformMasterFilter();
        }
    }
}
