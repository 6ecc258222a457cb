// Stand-in for the dashboard engine's item state, master-filter values, axis points and tuples, formatter and localizer that fragment 051 reads (written from those callers).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.DashboardCommon {
    public enum MasterFilterValueType { Default, Range }
    /// <summary>A value shown in a master-filter caption, with the format it is shown in (a range has its two ends).</summary>
    public class FormattableValue {
        public MasterFilterValueType Type { get; set; }
        public ValueFormatViewModel Format { get; set; }
        public object Value { get; set; }
        public object RangeLeft { get; set; }
        public object RangeRight { get; set; }
        public string FormatValue() {
            var formatter = Native.FormatterBase.CreateFormatter(Format);
            return Type == MasterFilterValueType.Range ? formatter.Format(RangeLeft) + " - " + formatter.Format(RangeRight) : formatter.Format(Value);
        }
    }
    /// <summary>The filter values of one dimension, as a caption shows them.</summary>
    public class DimensionFilterValues {
        public DimensionFilterValues() { Values = new List<FormattableValue>(); }
        public string Name { get; set; }
        public bool Truncated { get; set; }
        public IList<FormattableValue> Values { get; set; }
    }
}

namespace DevExpress.DataAccess.Sql {
    /// <summary>A data connection could not be opened; a handler may cancel the load.</summary>
    public class ConnectionErrorEventArgs : EventArgs {
        public ConnectionErrorEventArgs(string connectionName, DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase connectionParameters, Exception exception) {
            ConnectionName = connectionName; ConnectionParameters = connectionParameters; Exception = exception;
        }
        public string ConnectionName { get; private set; }
        public DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase ConnectionParameters { get; set; }
        public Exception Exception { get; private set; }
        public bool Cancel { get; set; }
        public bool Handled { get; set; }
    }
}

namespace DevExpress.DashboardCommon.ViewerData {
    /// <summary>How a dimension, measure or delta is shown: its value format.</summary>
    public class DescriptorInternal {
        public ValueFormatViewModel Format { get; set; }
        public string DisplayFormat { get; set; }
    }
    /// <summary>The dimension an axis point belongs to.</summary>
    /// <summary>The dimensions of an axis, in their order.</summary>
    public class DimensionDescriptorCollection : List<DimensionDescriptor> {
        public DimensionDescriptorCollection() { }
        public DimensionDescriptorCollection(IEnumerable<DimensionDescriptor> dimensions) : base(dimensions) { }
    }
    public class DimensionDescriptor {
        public DimensionDescriptor(string id, string name) { ID = id; Name = name; InternalDescriptor = new DescriptorInternal(); }
        public string ID { get; private set; }
        public string Name { get; private set; }
        public DescriptorInternal InternalDescriptor { get; private set; }
    }
    /// <summary>The measures of a data set, in their order.</summary>
    public class MeasureDescriptorCollection : List<MeasureDescriptor> {
        public MeasureDescriptorCollection() { }
        public MeasureDescriptorCollection(IEnumerable<MeasureDescriptor> measures) : base(measures) { }
    }
    public partial class MeasureDescriptor {
        public MeasureDescriptor(string id, string name) { ID = id; Name = name; InternalDescriptor = new DescriptorInternal(); }
        public string ID { get; private set; }
        public string Name { get; private set; }
        public DescriptorInternal InternalDescriptor { get; private set; }
    }
    public class DeltaDescriptor {
        public DeltaDescriptor(string id, string name) { ID = id; Name = name; InternalDescriptor = new DescriptorInternal(); }
        public string ID { get; private set; }
        public string Name { get; private set; }
        public DescriptorInternal InternalDescriptor { get; private set; }
    }
    /// <summary>A measure's value in one cell, with its text.</summary>
    public class MeasureValue {
        public MeasureValue(object value, string displayText) { Value = value; DisplayText = displayText; }
        public object Value { get; private set; }
        public string DisplayText { get; private set; }
    }
    /// <summary>The comparison of an actual value with its target.</summary>
    public class DeltaValue {
        public DeltaValue(MeasureValue actualValue, MeasureValue targetValue) {
            ActualValue = actualValue;
            decimal actual = ToDecimal(actualValue), target = ToDecimal(targetValue);
            decimal difference = actual - target;
            AbsoluteVariation = new MeasureValue(difference, difference.ToString(CultureInfo.CurrentCulture));
            decimal? percent = target == 0 ? (decimal?)null : difference / Math.Abs(target);
            PercentVariation = new MeasureValue(percent, percent.HasValue ? percent.Value.ToString("P2", CultureInfo.CurrentCulture) : string.Empty);
            decimal? ofTarget = target == 0 ? (decimal?)null : actual / target;
            PercentOfTarget = new MeasureValue(ofTarget, ofTarget.HasValue ? ofTarget.Value.ToString("P2", CultureInfo.CurrentCulture) : string.Empty);
            IsGood = difference >= 0;
            IndicatorType = difference > 0 ? DevExpress.DashboardCommon.IndicatorType.UpArrow : difference < 0 ? DevExpress.DashboardCommon.IndicatorType.DownArrow : DevExpress.DashboardCommon.IndicatorType.None;
        }
        static decimal ToDecimal(MeasureValue value) { return value == null || value.Value == null ? 0m : Convert.ToDecimal(value.Value, CultureInfo.InvariantCulture); }
        public MeasureValue ActualValue { get; private set; }
        public MeasureValue AbsoluteVariation { get; private set; }
        public MeasureValue PercentVariation { get; private set; }
        public MeasureValue PercentOfTarget { get; private set; }
        public bool IsGood { get; private set; }
        public DevExpress.DashboardCommon.IndicatorType IndicatorType { get; private set; }
    }
    /// <summary>An axis of the data: its dimensions, in level order, and the tree of points under its root.</summary>
    public partial class DataAxis {
        public DataAxis(string name, IEnumerable<DimensionDescriptor> dimensions) {
            Name = name;
            Dimensions = dimensions.ToList();
            RootPoint = new AxisPoint(name, null, null, null, string.Empty, null);
        }
        public string Name { get; private set; }
        public IList<DimensionDescriptor> Dimensions { get; private set; }
        public AxisPoint RootPoint { get; private set; }
        /// <summary>Adds (or finds) the point of value under parent; the dimension is the level under parent.</summary>
        public AxisPoint AddPoint(AxisPoint parent, object value, string displayText) {
            AxisPoint existing = parent.ChildItems.FirstOrDefault(p => Equals(p.UniqueValue, value));
            if(existing != null) return existing;
            int level = parent.RootPath.Count;
            return new AxisPoint(Name, Dimensions[level], value, value, displayText ?? Convert.ToString(value, CultureInfo.CurrentCulture), parent);
        }
    }
    /// <summary>The data a dashboard item shows: axes of points, and measure values in the cells their points cross.</summary>
    public partial class MultiDimensionalData {
        readonly Dictionary<string, DataAxis> axes;
        readonly List<MeasureDescriptor> measures;
        readonly List<DeltaDescriptor> deltas;
        readonly Dictionary<string, MeasureValue> cells;
        readonly List<AxisPoint> slice;
        public MultiDimensionalData() : this(new Dictionary<string, DataAxis>(), new List<MeasureDescriptor>(), new List<DeltaDescriptor>(), new Dictionary<string, MeasureValue>(), new List<AxisPoint>()) { }
        MultiDimensionalData(Dictionary<string, DataAxis> axes, List<MeasureDescriptor> measures, List<DeltaDescriptor> deltas, Dictionary<string, MeasureValue> cells, List<AxisPoint> slice) {
            this.axes = axes; this.measures = measures; this.deltas = deltas; this.cells = cells; this.slice = slice;
        }
        public IDictionary<string, DataAxis> Axes { get { return axes; } }
        public bool IsEmpty { get { return cells.Count == 0; } }
        public DataAxis AddAxis(string name, params DimensionDescriptor[] dimensions) { var axis = new DataAxis(name, dimensions); axes[name] = axis; return axis; }
        public void AddMeasure(MeasureDescriptor measure) { measures.Add(measure); }
        public void AddDelta(DeltaDescriptor delta) { deltas.Add(delta); }
        static string CellKey(IEnumerable<AxisPoint> points, string measureId) {
            return string.Join("|", points.Where(p => p != null && p.Parent != null).OrderBy(p => p.AxisName, StringComparer.Ordinal)
                .Select(p => p.AxisName + ":" + string.Join("/", p.RootPath.Select(r => Convert.ToString(r.UniqueValue, CultureInfo.InvariantCulture))))) + "#" + measureId;
        }
        /// <summary>Sets the measure's value in the cell of the given points (one per axis at most).</summary>
        public void SetValue(IEnumerable<AxisPoint> points, MeasureDescriptor measure, object value, string displayText) {
            cells[CellKey(points, measure.ID)] = new MeasureValue(value, displayText ?? Convert.ToString(value, CultureInfo.CurrentCulture));
        }
        public DataAxis GetAxis(string axisName) { DataAxis axis; return axes.TryGetValue(axisName, out axis) ? axis : null; }
        public AxisPoint GetAxisRoot(string axisName) { DataAxis axis = GetAxis(axisName); return axis == null ? null : axis.RootPoint; }
        /// <summary>Every point of the axis under its root, depth first.</summary>
        public IList<AxisPoint> GetAxisPoints(string axisName) {
            AxisPoint root = GetAxisRoot(axisName);
            return root == null ? new List<AxisPoint>() : root.GetAxisPoints().Skip(1).ToList();
        }
        public DimensionDescriptorCollection GetDimensions(string axisName) { DataAxis axis = GetAxis(axisName); return axis == null ? new DimensionDescriptorCollection() : new DimensionDescriptorCollection(axis.Dimensions); }
        public IList<DimensionDescriptor> GetDimensions() { return axes.Values.SelectMany(a => a.Dimensions).ToList(); }
        public DimensionDescriptor GetDimensionDescriptorByID(string id) { return GetDimensions().FirstOrDefault(d => d.ID == id); }
        public MeasureDescriptorCollection GetMeasures() { return new MeasureDescriptorCollection(measures); }
        public MeasureDescriptor GetMeasureDescriptorByID(string id) { return measures.FirstOrDefault(m => m.ID == id); }
        public MeasureDescriptor GetZeroPositionMeasureDescriptorByID(string id) { return GetMeasureDescriptorByID(id); }
        public IList<DeltaDescriptor> GetDeltas() { return deltas; }
        public DeltaDescriptor GetDeltaDescriptorById(string id) { return deltas.FirstOrDefault(d => d.ID == id); }
        /// <summary>The point reached from the axis root by the unique values, level by level; null when a value is missing.</summary>
        public AxisPoint GetAxisPointByUniqueValues(string axisName, object[] uniqueValues) {
            AxisPoint point = GetAxisRoot(axisName);
            foreach(object value in uniqueValues ?? new object[0]) {
                if(point == null) return null;
                point = point.ChildItems.FirstOrDefault(p => Equals(p.UniqueValue, value));
            }
            return point;
        }
        /// <summary>The points of every axis that belong to the dimension.</summary>
        public IList<AxisPoint> GetAxisPointsByDimensionId(string dimensionId) {
            return axes.Values.SelectMany(a => a.RootPoint.GetAxisPoints()).Where(p => p.Dimension != null && p.Dimension.ID == dimensionId).ToList();
        }
        public AxisPointTuple CreateTuple(IEnumerable<AxisPoint> axisPoints) { return new AxisPointTuple(axisPoints); }
        public AxisPointTuple CreateTuple(params AxisPoint[] axisPoints) { return new AxisPointTuple(axisPoints); }
        /// <summary>The same data seen at a point: values are then read in the cells that the point crosses.</summary>
        public MultiDimensionalData GetSlice(AxisPoint axisPoint) {
            var points = slice.Where(p => p.AxisName != axisPoint.AxisName).ToList();
            points.Add(axisPoint);
            return new MultiDimensionalData(axes, measures, deltas, cells, points);
        }
        public MultiDimensionalData GetSlice(AxisPointTuple tuple) {
            MultiDimensionalData result = this;
            foreach(AxisPoint point in tuple.AxisPoints) result = result.GetSlice(point);
            return result;
        }
        /// <summary>The measure's value in the slice's cell; an empty value where the cell has none.</summary>
        public MeasureValue GetValue(MeasureDescriptor measure) {
            MeasureValue value;
            return measure != null && cells.TryGetValue(CellKey(slice, measure.ID), out value) ? value : new MeasureValue(null, string.Empty);
        }
        public MeasureValue GetValue(string measureId) { return GetValue(GetMeasureDescriptorByID(measureId)); }
        /// <summary>The delta of the slice's cell: its actual measure against its target measure (the delta's id names them as "actual,target").</summary>
        public DeltaValue GetValue(DeltaDescriptor delta) {
            string[] ids = (delta.ID ?? string.Empty).Split(',');
            MeasureValue actual = GetValue(ids[0]);
            MeasureValue target = ids.Length > 1 ? GetValue(ids[1]) : new MeasureValue(null, string.Empty);
            return new DeltaValue(actual, target);
        }
    }
    /// <summary>A point of an axis: a value of a dimension under its parent point; the root point has no parent and no value.</summary>
    public class AxisPoint {
        readonly List<AxisPoint> childItems = new List<AxisPoint>();
        public AxisPoint(string axisName, DimensionDescriptor dimension, object value, object uniqueValue, string displayText, AxisPoint parent) {
            AxisName = axisName; Dimension = dimension; Value = value; UniqueValue = uniqueValue; DisplayText = displayText; Parent = parent;
            if(parent != null) parent.childItems.Add(this);
        }
        public string AxisName { get; private set; }
        public DimensionDescriptor Dimension { get; private set; }
        public object Value { get; private set; }
        public object UniqueValue { get; private set; }
        public string DisplayText { get; private set; }
        public AxisPoint Parent { get; private set; }
        public IList<AxisPoint> ChildItems { get { return childItems; } }
        /// <summary>The points from the first level under the root down to this one.</summary>
        public IList<AxisPoint> RootPath {
            get {
                var path = new List<AxisPoint>();
                for(AxisPoint p = this; p != null && p.Parent != null; p = p.Parent) path.Insert(0, p);
                return path;
            }
        }
        /// <summary>This point and every point under it, depth first.</summary>
        public IList<AxisPoint> GetAxisPoints() {
            var result = new List<AxisPoint> { this };
            foreach(AxisPoint child in childItems) result.AddRange(child.GetAxisPoints());
            return result;
        }
        /// <summary>The point's place among its parent's children (0 for the root).</summary>
        public int Index { get { return Parent == null ? 0 : Parent.childItems.IndexOf(this); } }
        /// <summary>The dimensions of the levels from the first one down to this point's.</summary>
        public IList<DimensionDescriptor> GetDimensions() { return RootPath.Select(p => p.Dimension).ToList(); }
        /// <summary>The dimensions of the levels under this point, in level order.</summary>
        public IList<DimensionDescriptor> GetChildDimensions() {
            var result = new List<DimensionDescriptor>();
            for(AxisPoint level = childItems.FirstOrDefault(); level != null; level = level.childItems.FirstOrDefault()) result.Add(level.Dimension);
            return result;
        }
        /// <summary>The value of the dimension on this point's path; null when the path has no such level.</summary>
        public DimensionValue GetDimensionValue(DimensionDescriptor dimension) {
            AxisPoint point = RootPath.FirstOrDefault(p => p.Dimension == dimension || (p.Dimension != null && dimension != null && p.Dimension.ID == dimension.ID));
            return point == null ? null : new DimensionValue(point.Value, point.UniqueValue, point.DisplayText);
        }
        /// <summary>The points under this one (this one too when includeSelf) that belong to the dimension.</summary>
        public IList<AxisPoint> GetAxisPointsByDimension(DimensionDescriptor dimension, bool includeSelf) {
            return GetAllAxisPoints(includeSelf).Where(p => p.Dimension != null && dimension != null && p.Dimension.ID == dimension.ID).ToList();
        }
        public IList<AxisPoint> GetAllAxisPoints(bool includeSelf) { return includeSelf ? GetAxisPoints() : GetAxisPoints().Skip(1).ToList(); }
        /// <summary>The point on the path of point that belongs to the dimension; null when none does.</summary>
        public static AxisPoint GetParent(AxisPoint point, string dimensionId) {
            for(AxisPoint p = point; p != null; p = p.Parent) if(p.Dimension != null && p.Dimension.ID == dimensionId) return p;
            return null;
        }
        public override string ToString() { return DisplayText; }
    }
    /// <summary>A dimension's value on an axis point's path.</summary>
    public class DimensionValue {
        public DimensionValue(object value, object uniqueValue, string displayText) { Value = value; UniqueValue = uniqueValue; DisplayText = displayText; }
        public object Value { get; private set; }
        public object UniqueValue { get; private set; }
        public string DisplayText { get; private set; }
    }
    /// <summary>One point on each of several axes (e.g. a row and a column), looked up by axis name.</summary>
    public class AxisPointTuple {
        readonly List<AxisPoint> axisPoints;
        public AxisPointTuple(params AxisPoint[] axisPoints) : this((IEnumerable<AxisPoint>)axisPoints) { }
        public AxisPointTuple(IEnumerable<AxisPoint> axisPoints) { this.axisPoints = axisPoints.Where(p => p != null).ToList(); }
        public IList<AxisPoint> AxisPoints { get { return axisPoints; } }
        public IEnumerable<string> AvailableAxisNames { get { return axisPoints.Select(p => p.AxisName).Distinct().ToList(); } }
        public AxisPoint GetAxisPoint(string axisName) { return axisPoints.FirstOrDefault(p => p.AxisName == axisName); }
        public AxisPoint GetAxisPoint() { return axisPoints.FirstOrDefault(); }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>Writes values as a value format says; with no format a value is written as it stands.</summary>
    public class FormatterBase {
        public ValueFormatViewModel ValueFormat { get; private set; }
        protected FormatterBase(ValueFormatViewModel format) { ValueFormat = format; }
        public static FormatterBase CreateFormatter(ValueFormatViewModel format) { return new FormatterBase(format); }
        public virtual string Format(object value) {
            if(value == null) return string.Empty;
            if(ValueFormat != null && ValueFormat.NumericFormat != null && value is IConvertible && !(value is string) && !(value is DateTime))
                return ValueFormat.NumericFormat.Format(Convert.ToDecimal(value, CultureInfo.InvariantCulture));
            var formattable = value as IFormattable;
            return formattable != null ? formattable.ToString(null, CultureInfo.CurrentCulture) : value.ToString();
        }
    }
}

namespace DevExpress.DashboardCommon.Localization {
    /// <summary>The dashboard's texts by id: the id's name in words.</summary>
    public static class DashboardLocalizer {
        public static string GetString(DashboardStringId id) {
            string name = id.ToString();
            var words = new System.Text.StringBuilder();
            for(int i = 0; i < name.Length; i++) {
                if(i > 0 && char.IsUpper(name[i]) && !char.IsUpper(name[i - 1])) words.Append(' ');
                words.Append(name[i] == '_' ? ' ' : name[i]);
            }
            return words.ToString();
        }
    }
}

namespace DevExpress.DashboardCommon {
    public enum ContentArrangementMode { Auto, FixedRowCount, FixedColumnCount }
    public enum ComboBoxDashboardItemType { Standard, Checked }
    public enum ListBoxDashboardItemType { Checked, Radio }
    public enum TreeViewDashboardItemType { Checked }
    public class ListBoxDashboardItemViewModel : ViewModel.FilterElementDashboardItemViewModel {
        public ListBoxDashboardItemType ListBoxType { get; set; }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    /// <summary>How an item lays out its elements (cards, gauges ...).</summary>
    public class ContentDescriptionViewModel {
        public ContentArrangementMode ArrangementMode { get; set; }
        public int LineCount { get; set; }
        public bool ElementSelectionEnabled { get; set; }
    }
    /// <summary>What the viewer shows of a dashboard item: its caption and the layout of its content.</summary>
    public class DashboardItemViewModel {
        public DashboardItemViewModel() { ContentDescription = new ContentDescriptionViewModel(); }
        public string Caption { get; set; }
        public bool ShowCaption { get; set; }
        public ContentDescriptionViewModel ContentDescription { get; set; }
    }
    public class FilterElementDashboardItemViewModel : DashboardItemViewModel {
        public bool ShowAllValue { get; set; }
        public bool EnableSearch { get; set; }
    }
    public class ComboBoxDashboardItemViewModel : FilterElementDashboardItemViewModel {
        public ComboBoxDashboardItemType ComboBoxType { get; set; }
    }
    public class TreeViewDashboardItemViewModel : FilterElementDashboardItemViewModel {
        public TreeViewDashboardItemType TreeViewType { get; set; }
        public bool AutoExpandNodes { get; set; }
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>A piece of a dashboard shown on its own: its name, the group it sits in and its view model.</summary>
    public class DashboardItem {
        public string ComponentName { get; set; }
        public string Name { get; set; }
        public string GroupName { get { return Group == null ? null : Group.ComponentName; } }
        public DashboardItemGroup Group { get; set; }
        /// <summary>The view model the viewer shows for the item.</summary>
        public virtual ViewModel.DashboardItemViewModel CreateViewModel() { return new ViewModel.DashboardItemViewModel { Caption = Name, ShowCaption = !string.IsNullOrEmpty(Name) }; }
    }
    /// <summary>A group of items; as a master filter it filters the other items by its selection.</summary>
    public class DashboardItemGroup : DashboardItem {
        public DashboardItemGroup() { InteractivityOptions = new DashboardItemGroupInteractivityOptions(); }
        public DashboardItemGroupInteractivityOptions InteractivityOptions { get; private set; }
    }
    public partial class DashboardItemGroupInteractivityOptions {
        public bool IsMasterFilter { get; set; }
    }
    /// <summary>Rows of values under named columns.</summary>
    public class DashboardDataSet {
        readonly Native.DashboardDataSetInternal data;
        public DashboardDataSet(Native.DashboardDataSetInternal data) { this.data = data ?? new Native.DashboardDataSetInternal(); }
        public IList<string> ColumnNames { get { return data.ColumnNames; } }
        public int RowCount { get { return data.Rows.Count; } }
        public object GetValue(int rowIndex, string columnName) {
            int column = data.ColumnNames.IndexOf(columnName);
            if(column < 0) throw new ArgumentException(string.Format("The data set has no column '{0}'.", columnName), "columnName");
            IList<object> row = data.Rows[rowIndex];
            return column < row.Count ? row[column] : null;
        }
    }
    public class DrillActionEventArgs : EventArgs {
        public DrillActionEventArgs(string dashboardItemName, int drillDownLevel, DashboardDataSet values) { DashboardItemName = dashboardItemName; DrillDownLevel = drillDownLevel; Values = values; }
        public string DashboardItemName { get; private set; }
        public int DrillDownLevel { get; private set; }
        public DashboardDataSet Values { get; private set; }
    }
    public class MasterFilterClearedEventArgs : EventArgs {
        public MasterFilterClearedEventArgs(string dashboardItemName) { DashboardItemName = dashboardItemName; }
        public string DashboardItemName { get; private set; }
    }
    public class MasterFilterSetEventArgs : EventArgs {
        public MasterFilterSetEventArgs(string dashboardItemName, DashboardDataSet selectedValues, RangeFilterSelection selectedRange) { DashboardItemName = dashboardItemName; SelectedValues = selectedValues; SelectedRange = selectedRange; }
        public string DashboardItemName { get; private set; }
        public DashboardDataSet SelectedValues { get; private set; }
        public RangeFilterSelection SelectedRange { get; private set; }
        public bool IsNullValue { get { return SelectedValues == null && SelectedRange == null; } }
    }
    public enum DashboardPaneType { Dashboard, Panes, Item }
    /// <summary>The layout tree of a dashboard: groups of panes, each pane an item or a group.</summary>
    public partial class DashboardPane {
        public DashboardPaneType Type { get; set; }
        public string Name { get; set; }
        public List<DashboardPane> Panes { get; set; }
        public DashboardLayoutGroupOrientation Orientation { get; set; }
        public double Size { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>The rows and column names behind a data set.</summary>
    public class DashboardDataSetInternal {
        public DashboardDataSetInternal() : this(new List<string>()) { }
        public DashboardDataSetInternal(IList<string> columnNames) { ColumnNames = columnNames.ToList(); Rows = new List<IList<object>>(); }
        public DashboardDataSetInternal(IList<string> columnNames, IList<object> row) : this(columnNames) { AddRow(row); }
        public List<string> ColumnNames { get; private set; }
        public List<IList<object>> Rows { get; private set; }
        public void AddRow(IList<object> row) { Rows.Add(row.ToList()); }
    }
    public static class DataUtils {
        /// <summary>The values of an axis point from the first level: the drilled-down values of the axis first, then the given ones.</summary>
        public static IList<object> GetFullValue(string axisName, System.Collections.IList dimensionValues, IDictionary<string, System.Collections.IList> drillDownState) {
            var result = new List<object>();
            System.Collections.IList drilled;
            if(drillDownState != null && drillDownState.TryGetValue(axisName, out drilled) && drilled != null) result.AddRange(drilled.Cast<object>());
            if(dimensionValues != null) result.AddRange(dimensionValues.Cast<object>());
            return result;
        }
    }
}

namespace DevExpress.DashboardCommon.ViewerData {
    /// <summary>The names of the data's axes and the dimensions on each.</summary>
    public class MultiDimensionalMetadata {
        public MultiDimensionalMetadata() { DimensionDescriptors = new Dictionary<string, DimensionDescriptorInternalCollection>(); }
        public string PivotColumnAxisName { get; set; }
        public string PivotRowAxisName { get; set; }
        public IDictionary<string, DimensionDescriptorInternalCollection> DimensionDescriptors { get; private set; }
    }
    public class DimensionDescriptorInternal {
        public DimensionDescriptorInternal(string id, string name) { ID = id; Name = name; }
        public string ID { get; private set; }
        public string Name { get; private set; }
    }
    public class DimensionDescriptorInternalCollection : List<DimensionDescriptorInternal> { }
    public partial class MultiDimensionalData {
        /// <summary>The axes' dimensions as metadata; the pivot axes are named "Column" and "Row" when the data has them.</summary>
        public MultiDimensionalMetadata Metadata {
            get {
                var metadata = new MultiDimensionalMetadata {
                    PivotColumnAxisName = Axes.ContainsKey("Column") ? "Column" : null,
                    PivotRowAxisName = Axes.ContainsKey("Row") ? "Row" : null
                };
                foreach(DataAxis axis in Axes.Values) {
                    var dimensions = new DimensionDescriptorInternalCollection();
                    dimensions.AddRange(axis.Dimensions.Select(d => new DimensionDescriptorInternal(d.ID, d.Name)));
                    metadata.DimensionDescriptors[axis.Name] = dimensions;
                }
                return metadata;
            }
        }
    }
}

namespace DevExpress.DashboardCommon.Native.DashboardRestfulService {
    /// <summary>What the viewer loads for an item: its multidimensional data and view model (and map clusters).</summary>
    public partial class DashboardItemDataInfo {
        public ViewerData.MultiDimensionalData MDData { get; set; }
        public ViewModel.DashboardItemViewModel ViewModel { get; set; }
        public IList<ClusterDto> ClustersContent { get; set; }
    }
    /// <summary>The model of an item the viewer shows.</summary>
    public partial class XpfItemModel {
        public XpfItemModel(DashboardItem dashboardItem) { DashboardItem = dashboardItem; }
        public DashboardItem DashboardItem { get; private set; }
    }
    /// <summary>The state the viewer asks data for: the item's own state, its masters' states and what to update.</summary>
    public partial class XpfItemState {
        public XpfItemState(string itemName, DashboardItemState itemState, IList<DashboardItemState> masterItemStates, XpfItemDataUpdateType updateType) {
            ItemName = itemName; ItemState = itemState; MasterItemStates = masterItemStates ?? new List<DashboardItemState>(); UpdateType = updateType;
        }
        public string ItemName { get; private set; }
        public DashboardItemState ItemState { get; private set; }
        public IList<DashboardItemState> MasterItemStates { get; private set; }
        public XpfItemDataUpdateType UpdateType { get; private set; }
        public ExpandingModel Expand { get; set; }
    }
    /// <summary>The dashboard data service the viewer reads items, layout and data from.</summary>
    public interface IXPFService {
        DevExpress.DashboardWpf.Dashboard Dashboard { get; }
        void ReloadDataSource(string dataSourceName);
        XpfItemModel GetItemModel(string itemName);
        DashboardPane GetLayout();
        DashboardItemDataInfo GetDashboardItemData(XpfItemState state);
        DashboardUnderlyingDataSet GetUnderlyingData(XpfItemState state, System.Collections.IList columnValues, System.Collections.IList rowValues, System.Collections.IList untypedColumnNames);
        DashboardItemDataInfo GetGridData(XpfItemState state);
        DashboardItemDataInfo GetFilterInfo(XpfItemState state);
        DevExpress.XtraPrinting.IPrintable GetPrintableComponent(string dashboardItemName, DashboardState state);
        IEnumerable<ViewModel.ParameterValueViewModel> GetParameterValues(string dataSourceId, Type parameterType, DynamicListLookUpSettings lookUpSettings);
        void PerformExport(System.IO.Stream stream, string itemName, DashboardExportFormat format, DashboardExportMode exportMode, IDashboardExportOptions options, IEnumerable<DashboardItemState> itemStates, int width, int height);
    }
}
