// Stand-in for the dashboard engine's state and Excel export options that the WPF dashboard fragment 051 reads (written from its
// callers): the item states live here, beside DashboardState, which holds them (moved from stubs/DevExpress.Dashboard.Core).
using System;
using System.Collections.Generic;

namespace DevExpress.DashboardCommon {
    public partial class DashboardState {
        public DashboardState() { Items = new List<DashboardItemState>(); Parameters = new List<DashboardParameterState>(); }
        /// <summary>The interactive state of each item (master filters, drill-down, range).</summary>
        public List<DashboardItemState> Items { get; set; }
        /// <summary>The values the dashboard parameters hold.</summary>
        public List<DashboardParameterState> Parameters { get; set; }
    }
    /// <summary>A dashboard parameter's value in a state.</summary>
    public class DashboardParameterState {
        public DashboardParameterState() { }
        public DashboardParameterState(string name, object value, Type type) { Name = name; Value = value; Type = type; }
        public string Name { get; set; }
        public object Value { get; set; }
        public Type Type { get; set; }
    }
    /// <summary>The interactive state of one dashboard item: its selected master-filter values, drill-down path and range selection.</summary>
    public class DashboardItemState {
        public DashboardItemState() : this(null) { }
        public DashboardItemState(string itemName) {
            ItemName = itemName;
            MasterFilterValues = new List<object[]>();
            DrillDownValues = new List<object>();
            RangeFilterState = new RangeFilterState();
        }
        public string ItemName { get; set; }
        public List<object[]> MasterFilterValues { get; set; }
        public List<object> DrillDownValues { get; set; }
        public RangeFilterState RangeFilterState { get; set; }
        /// <summary>The map layer the item shows (0: the first).</summary>
        public int SelectedLayerIndex { get; set; }
    }
    /// <summary>The selected range of a range filter (empty while nothing is selected) or the named period chosen instead.</summary>
    public class RangeFilterState {
        public RangeFilterSelection Selection { get; set; }
        public string PeriodName { get; set; }
        public bool IsEmpty { get { return Selection == null; } }
    }
    public class RangeFilterSelection {
        public RangeFilterSelection(object minimum, object maximum) { Minimum = minimum; Maximum = maximum; }
        public object Minimum { get; set; }
        public object Maximum { get; set; }
    }
    public enum ExcelFormat { Csv, Xls, Xlsx }
    public enum DashboardStateExcelExportPosition { Below, SeparateSheet }
    public partial class DashboardExcelExportOptions {
        public DashboardExcelExportOptions() { Format = ExcelFormat.Xlsx; CsvValueSeparator = ","; }
        public ExcelFormat Format { get; set; }
        public string CsvValueSeparator { get; set; }
        public bool ExportFilters { get; set; }
        public bool ExportParameters { get; set; }
        public DashboardStateExcelExportPosition DashboardStatePosition { get; set; }
    }
}
