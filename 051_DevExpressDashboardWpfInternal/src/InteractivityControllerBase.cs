/*
 * Base for per-item interactivity controllers. Every visibility, enablement and capability flag
 * defaults to false, and every action method does nothing, so a subclass overrides only what its
 * item supports; IsHighlightEnabled follows IsInteractivityEnabled unless overridden.
 * MasterFilterMode comes from the constructor. GetDrillDownText builds a caption from the item
 * state's drill-down values via FillDrillDownFilterValues, and the protected Raise methods let
 * subclasses fire the three events.
 */
using System;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardWpf.Controls;
using DevExpress.Mvvm.Native;
using DevExpress.Xpf.Core.Native;
using System.Collections.Generic;
using DevExpress.Native;
using DevExpress.DashboardWpf.Controls.ItemInteractivityControllers;
using DevExpress.Utils;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardWpf.Extensions.Native;
using System.Collections;
using DevExpress.DashboardWpf;
using DevExpress.Xpf.Map;
using System.Windows;
using DevExpress.Xpf.Printing;
using DevExpress.Xpf.Core.Native.Grid;
using System.Text;
using DevExpress.DashboardCommon.ViewModel;
using System.Windows.Threading;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
    public abstract class InteractivityControllerBase {
        readonly DashboardItemMasterFilterMode masterFilterMode;

        /// <summary>
        /// GetDrillDownText reads this, so it must be non-null whenever that method is called.
        /// </summary>
        public abstract DashboardItemState ItemState { get; set; }
        public virtual bool IsMultiSelectButtonVisible { get { return false; } }
        public virtual bool IsClearMasterFilterButtonVisible { get { return false; } }
        public virtual bool IsDrillUpButtonVisible { get { return false; } }
        public virtual bool IsSelectElementButtonVisible { get { return false; } }
        public virtual bool IsMultiSelectButtonEnabled { get { return false; } }
        public virtual bool IsClearMasterFilterButtonEnabled { get { return false; } }
        public virtual bool IsDrillUpButtonEnabled { get { return false; } }
        public virtual bool IsInteractivityEnabled { get { return false; } }
        public virtual bool IsHighlightEnabled { get { return IsInteractivityEnabled; } }
        public virtual bool CanPerformDrillDown { get { return false; } }
        public virtual bool CanSetMasterFilter { get { return false; } }
        public virtual DashboardItemMasterFilterMode MasterFilterMode { get { return masterFilterMode; } }

        public event EventHandler<DrillDownPerformedEventArgs> DrillDownPerformed;
        public event EventHandler MasterFilterCleared;
        public event EventHandler MasterFilterSet;

        protected InteractivityControllerBase(DashboardItemMasterFilterMode masterFilterMode) {
            this.masterFilterMode = masterFilterMode;
        }

        public virtual void OnDataLoaded(MultiDimensionalData mDData) {
        }
        public virtual void ClearMasterFilter() { }
        /// <summary>
        /// The base returns null here, unlike GetMasterFilterValues which returns an empty list, so
        /// callers must handle null.
        /// </summary>
        public virtual List<AxisPointTuple> GetCurrentMasterFilterValues() { return null; }
        public virtual void MultiSelect() { }
        public virtual void DrillUp() { }
        public virtual void DrillDown(AxisPointTuple tuple) { }
        public virtual void SetMasterFilter(IList<AxisPointTuple> tuples) { }
        public virtual void SelectElement(string elementName) { }
        public virtual void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) { }
        public virtual void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple) { }

        public virtual IList<DimensionFilterValues> GetMasterFilterValues() {
            return new List<DimensionFilterValues>();
        }
        public virtual Dictionary<string, IList> GetDrillDownState() {
            return new Dictionary<string, IList>();
        }
        public virtual void Assign(InteractivityControllerBase controller)
        {
        }
        /// <summary>
        /// Returns null when there are no drill-down values. Otherwise it appends " - " and the
        /// first value of each dimension that has values. For example, dimensions whose first
        /// values are USA and Seattle give " - USA - Seattle". With the base
        /// FillDrillDownFilterValues, which adds nothing, the result is an empty string.
        /// </summary>
        public string GetDrillDownText() {
            List<object> drillDownValues = ItemState.DrillDownValues;
            if (drillDownValues != null && drillDownValues.Count > 0) {
                var collection = new List<DimensionFilterValues>();
                FillDrillDownFilterValues(collection, drillDownValues);
                var textBuilder = new StringBuilder();
                foreach (var dimension in collection) {
                    if (dimension.Values.Count > 0)
                        textBuilder.AppendFormat(" - {0}", dimension.Values[0].Value);
                }
                return textBuilder.ToString();
            }
            else
                return null;
        }
        protected virtual void FillDrillDownFilterValues(List<DimensionFilterValues> filterValues, List<object> drillDownValues) {
        }
        /// <summary>
        /// Does nothing when no handler is attached. The Raise methods below follow the same
        /// pattern and pass a new EventArgs each time.
        /// </summary>
        protected void RaiseDrillDownPerformed(DrillDownPerformedEventArgs e) {
            if (DrillDownPerformed != null)
                DrillDownPerformed(this, e);
        }
        protected void RaiseMasterFilterCleared() {
            if (MasterFilterCleared != null)
                MasterFilterCleared(this, new EventArgs());
        }
        protected void RaiseMasterFilterSet() {
            if (MasterFilterSet != null)
                MasterFilterSet(this, new EventArgs());
        }
    }
}
