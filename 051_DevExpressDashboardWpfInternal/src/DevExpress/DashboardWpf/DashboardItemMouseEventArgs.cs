/*
 * Event argument types for dashboard item mouse actions, visual interactivity, selection changes
 * and initial-state setup. DashboardItemMouseActionWpfEventArgs wraps an IMouseApiProvider and a
 * callback that supplies a DataPointInfo. On first access to either the axis tuple or the data
 * point, it runs the callback once, resolves each dimension entry to an axis point through the
 * provider, and caches both. Measures, deltas, slices and underlying data are then derived from
 * these cached values and the provider's MultiDimensionalData.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardWpf.Internal;
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.DashboardWpf {
    public class DashboardItemMouseWpfEventArgs : EventArgs {
        private readonly string dashboardItemName;

        public DashboardItemMouseWpfEventArgs(string dashboardItemName) {
            this.dashboardItemName = dashboardItemName;
        }

        public string DashboardItemName { get { return dashboardItemName; } }
    }

    public class DashboardItemMouseActionWpfEventArgs : DashboardItemMouseWpfEventArgs {
        private readonly IMouseApiProvider provider;
        private readonly Func<DataPointInfo> getDataPointInfo;

        /// <summary>
        /// dataPointInfo and tuple are filled together by Initialize, and initialized marks that
        /// both are ready.
        /// </summary>
        private DataPointInfo dataPointInfo;

        private AxisPointTuple tuple;
        private bool initialized;

        /// <summary>
        /// Whichever of Tuple or DataPointInfo is read first triggers Initialize, which fills both.
        /// </summary>
        private AxisPointTuple Tuple {
            get {
                if (!initialized)
                    Initialize();
                return tuple;
            }
        }

        private DataPointInfo DataPointInfo {
            get {
                if (!initialized)
                    Initialize();
                return dataPointInfo;
            }
        }

        /// <summary>
        /// A null provider yields an empty item name and makes Data return null.
        /// </summary>
        internal DashboardItemMouseActionWpfEventArgs(IMouseApiProvider provider, Func<DataPointInfo> getDataPointInfo)
            : base(provider != null ? provider.DashboardItemName : string.Empty) {
            this.provider = provider;
            this.getDataPointInfo = getDataPointInfo;
        }

        public MultiDimensionalData Data {
            get {
                if (provider == null)
                    return null;
                return provider.MultiDimensionalData;
            }
        }

        public AxisPoint GetAxisPoint(string axisName) {
            return Tuple.GetAxisPoint(axisName);
        }
        public AxisPoint GetAxisPoint() {
            return Tuple.GetAxisPoint();
        }

        /// <summary>
        /// Keeps the provider's measures whose ID appears in DataPointInfo.Measures, in the
        /// provider's order. For example, provider measures M1, M2, M3 with Measures [M3, M1]
        /// return M1, M3. The result is empty when there is no data point.
        /// </summary>
        public IList<MeasureDescriptor> GetMeasures() {
            var result = new List<MeasureDescriptor>();
            if (DataPointInfo != null) {
                foreach (var item in provider.MultiDimensionalData.GetMeasures()) {
                    if (DataPointInfo.Measures.Contains(item.ID))
                        result.Add(item);
                }
            }
            return result;
        }
        public IList<DeltaDescriptor> GetDeltas() {
            var result = new List<DeltaDescriptor>();
            if (DataPointInfo != null) {
                foreach (var item in provider.MultiDimensionalData.GetDeltas()) {
                    if (DataPointInfo.Deltas.Contains(item.ID))
                        result.Add(item);
                }
            }
            return result;
        }

        /// <summary>
        /// Returns null when the tuple has no axis point for the given axis.
        /// </summary>
        public MultiDimensionalData GetSlice(string axisName) {
            AxisPoint axisPoint = GetAxisPoint(axisName);
            if (axisPoint != null)
                return Data.GetSlice(axisPoint);
            return null;
        }

        public MultiDimensionalData GetSlice() {
            return GetSlice("Default");
        }

        /// <summary>
        /// Uses only the named axis's point, while the IList overload below passes every axis point
        /// in the tuple. Both return null without a provider or data point.
        /// </summary>
        public DashboardUnderlyingDataSet GetUnderlyingData(string axisName, IList<string> dataMembers) {
            return provider != null && DataPointInfo != null
                ? provider.GetUnderlyingData(new List<AxisPoint>() { GetAxisPoint(axisName) }, dataMembers)
                : null;
        }
        public DashboardUnderlyingDataSet GetUnderlyingData(string axisName) {
            return GetUnderlyingData(axisName, null);
        }
        /// <summary>
        /// The cast selects the IList&lt;string&gt; overload, because a bare null would be
        /// ambiguous with the string overload.
        /// </summary>
        public DashboardUnderlyingDataSet GetUnderlyingData() {
            return GetUnderlyingData(null as IList<string>);
        }
        public DashboardUnderlyingDataSet GetUnderlyingData(IList<string> dataMembers) {
            return provider == null || DataPointInfo == null
                ? null
                : provider.GetUnderlyingData(Tuple.AxisPoints, dataMembers);
        }

        /// <summary>
        /// The data point must be set first, because InitializeAxisPoints reads it. If the callback
        /// throws, initialized stays false and the next access retries.
        /// </summary>
        private void Initialize() {
            InitializeDataPoint();
            InitializeAxisPoints();
            initialized = true;
        }
        private void InitializeDataPoint() {
            if (getDataPointInfo != null)
                dataPointInfo = getDataPointInfo.Invoke();
        }
        private void InitializeAxisPoints() {
            // Null or empty dimension values give an empty tuple. Entries the provider resolves to
            // null are dropped.
            IList<AxisPoint> axisPoints = new List<AxisPoint>();
            if (dataPointInfo != null && dataPointInfo.DimensionValues != null && dataPointInfo.DimensionValues.Count > 0) {
                foreach (var item in dataPointInfo.DimensionValues) {
                    AxisPoint axisPoint = provider.GetAxisPoint(item.Key, item.Value);
                    if (axisPoint != null)
                        axisPoints.Add(axisPoint);
                }
            }
            tuple = new AxisPointTuple(axisPoints);
        }
    }
    /// <summary>
    /// DashboardItemName is read from the provider on every access. Highlighting starts off and
    /// SelectionMode starts at None until a handler changes them.
    /// </summary>
    public class DashboardItemVisualInteractivityWpfEventArgs : EventArgs {
        private readonly IMouseApiProvider provider;

        public DashboardItemMasterFilterMode SelectionMode { get; set; }
        public bool EnableHighlighting { get; set; }

        public string DashboardItemName {
            get { return provider.DashboardItemName; }
        }

        internal DashboardItemVisualInteractivityWpfEventArgs(IMouseApiProvider provider) {
            this.provider = provider;
            EnableHighlighting = false;
            SelectionMode = DashboardItemMasterFilterMode.None;
        }
    }
    public class DashboardItemSelectionChangedWpfEventArgs : EventArgs {
        private string dashboardItemName;
        private List<AxisPointTuple> selection;

        public string DashboardItemName { get { return dashboardItemName; } }
        public List<AxisPointTuple> CurrentSelection { get { return selection; } }

        /// <summary>
        /// Stores the given list itself, so CurrentSelection exposes that same instance.
        /// </summary>
        internal DashboardItemSelectionChangedWpfEventArgs(string dashboardItemName, List<AxisPointTuple> selection) {
            this.dashboardItemName = dashboardItemName;
            this.selection = selection;
        }
    }
    /// <summary>
    /// Dashboard is fixed at construction, while InitialState is left for a handler to set.
    /// </summary>
    public class SetInitialDashboardStateWpfEventArgs : EventArgs {
        public Dashboard Dashboard { get; private set; }
        public DashboardState InitialState { get; set; }

        internal SetInitialDashboardStateWpfEventArgs(Dashboard dashboard) {
            Dashboard = dashboard;
        }
    }
}
