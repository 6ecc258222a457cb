// Stand-in for more of the dashboard engine that fragment 051 reads (item models, view models, chart/pie data sources, card arranger,
// treemap nodes, parameters, title): written from 051's callers; plain holders of what the viewer shows, with the small computations
// (card cells, treemap nodes) done for real.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.DashboardCommon {
    public partial class DataDashboardItem {
        public DataDashboardItem() { SelectionDimensionList = new List<Dimension>(); InteractivityOptionsBase = new DashboardItemInteractivityOptions(); }
        public DashboardItemMasterFilterMode MasterFilterMode { get; set; }
        public bool IsDrillDownEnabled { get; set; }
        /// <summary>The dimensions whose values a selection in the item is made of (the drill-down levels when drill-down is on).</summary>
        public IList<Dimension> SelectionDimensionList { get; private set; }
        public DashboardItemInteractivityOptionsBase InteractivityOptionsBase { get; set; }
    }
    public partial class FilterElementDashboardItem {
        public bool IsSingleSelection { get; set; }
        public bool ShowAllValue { get; set; }
        /// <summary>A single-selection item shows the "All" entry only when it is on.</summary>
        public bool ActualShowAllValue { get { return IsSingleSelection && ShowAllValue; } }
    }
    public partial class Dimension {
        public string DataMember { get; set; }
        public string UniqueId { get; set; }
    }
    /// <summary>The master-filter value a filter element stores when "All" is selected and the filter excludes nothing.</summary>
    public class FilterElementExcludingAllFilter { }
    public class DashboardItemInteractivityOptionsBase {
        public bool IgnoreMasterFilters { get; set; }
    }
    public partial class DashboardItemInteractivityOptions : DashboardItemInteractivityOptionsBase {
        public bool IsMasterFilterCrossDataSource { get; set; }
    }
    public partial class DashboardItemGroupInteractivityOptions {
        public bool IgnoreMasterFilters { get; set; }
    }
    public partial class DynamicListLookUpSettings : ParameterLookUpSettings {
        public string DataSourceName { get; set; }
        public string DataMember { get; set; }
        public string ValueMember { get; set; }
        public string DisplayMember { get; set; }
    }

    /// <summary>Lays a number of cards out in a grid of equal cells inside the given size.</summary>
    public partial class CardContentArranger {
        const int MinCellSize = 1;
        int itemsCount, columnCount = 1, rowCount = 1;
        public CardContentArranger() { ItemMargin = new Size(6, 6); }
        public bool IgnoreMargins { get; set; }
        public Size ItemMargin { get; set; }
        public Size CellSize { get; private set; }
        Size Margin { get { return IgnoreMargins ? Size.Empty : ItemMargin; } }
        /// <summary>Computes the grid: a fixed row or column count when the mode says so, else the squarest grid.</summary>
        public void Update(Size size, int itemsCount, ContentArrangementMode arrangementMode, int lineCount) {
            this.itemsCount = Math.Max(0, itemsCount);
            int count = Math.Max(1, this.itemsCount);
            switch(arrangementMode) {
                case ContentArrangementMode.FixedColumnCount:
                    columnCount = Math.Max(1, Math.Min(lineCount, count)); rowCount = (count + columnCount - 1) / columnCount; break;
                case ContentArrangementMode.FixedRowCount:
                    rowCount = Math.Max(1, Math.Min(lineCount, count)); columnCount = (count + rowCount - 1) / rowCount; break;
                default:
                    columnCount = (int)Math.Ceiling(Math.Sqrt(count)); rowCount = (count + columnCount - 1) / columnCount; break;
            }
            int width = (size.Width - Margin.Width * (columnCount + 1)) / columnCount;
            int height = (size.Height - Margin.Height * (rowCount + 1)) / rowCount;
            CellSize = new Size(Math.Max(MinCellSize, width), Math.Max(MinCellSize, height));
        }
        public Rectangle CalcCardBounds(int index) {
            int column = index % columnCount, row = index / columnCount;
            return new Rectangle(Margin.Width + column * (CellSize.Width + Margin.Width), Margin.Height + row * (CellSize.Height + Margin.Height), CellSize.Width, CellSize.Height);
        }
        /// <summary>The size all cells take (at least the given size).</summary>
        public Size GetVirtualSize(Size size, int scrollOffset) {
            int width = columnCount * CellSize.Width + (columnCount + 1) * Margin.Width;
            int height = rowCount * CellSize.Height + (rowCount + 1) * Margin.Height;
            return new Size(Math.Max(size.Width, width), Math.Max(size.Height, height));
        }
        /// <summary>The index of the card under the point, or -1.</summary>
        public int GetHitCellIndex(Point point) {
            for(int i = 0; i < itemsCount; i++)
                if(CalcCardBounds(i).Contains(point)) return i;
            return -1;
        }
    }

    /// <summary>A treemap tile: a leaf holds a measure value and its colour, a group holds its children.</summary>
    public partial class DashboardTreemapNode {
        readonly List<DashboardTreemapNode> children;
        protected DashboardTreemapNode(string label, object value, string toolTip, AxisPoint axisPoint, IList<DashboardTreemapNode> children, MeasureDescriptor measure)
            : this(label, value, toolTip, axisPoint, measure) {
            this.children = children == null ? new List<DashboardTreemapNode>() : children.ToList();
        }
        protected DashboardTreemapNode(string label, object value, string toolTip, AxisPoint axisPoint, object colorARGB, MeasureDescriptor measure)
            : this(label, value, toolTip, axisPoint, measure) {
            children = new List<DashboardTreemapNode>();
            if(colorARGB is int) Color = Color.FromArgb((int)colorARGB);
        }
        DashboardTreemapNode(string label, object value, string toolTip, AxisPoint axisPoint, MeasureDescriptor measure) {
            Label = label; Value = value; ToolTip = toolTip; AxisPoint = axisPoint; Measure = measure;
        }
        public string Label { get; private set; }
        public object Value { get; private set; }
        public string ToolTip { get; private set; }
        public AxisPoint AxisPoint { get; private set; }
        public MeasureDescriptor Measure { get; private set; }
        public Color Color { get; protected set; }
        public IList<DashboardTreemapNode> Children { get { return children; } }
    }
    public abstract partial class DashboardTreemapNodeGenerator {
        protected DashboardTreemapNodeGenerator(TreemapDashboardItemViewModel viewModel, MultiDimensionalData data, IDictionary<string, IList> drillDownState) {
            ViewModel = viewModel; Data = data; DrillDownState = drillDownState;
        }
        protected TreemapDashboardItemViewModel ViewModel { get; private set; }
        protected MultiDimensionalData Data { get; private set; }
        protected IDictionary<string, IList> DrillDownState { get; private set; }
        /// <summary>The measure that sizes the tiles: the data's first.</summary>
        protected MeasureDescriptor ValueDescriptor { get { return Data == null ? null : Data.GetMeasures().FirstOrDefault(); } }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    /// <summary>Rows of a chart item's data with the properties (columns) to read from each row.</summary>
    public partial class ChartMultiDimensionalDataSourceBase : ReadOnlyTypedList {
        public ChartMultiDimensionalDataSourceBase() { }
        public ChartMultiDimensionalDataSourceBase(PropertyDescriptorCollection properties) : base(properties) { }
    }
    public partial class CardLayoutData {
        public string MeasureID { get; set; }
    }
    /// <summary>Shows an axis point as the filter elements caption it: its display text.</summary>
    public static class FilterElementDisplayTextPropertyDescriptor {
        public static string GetDisplayText(AxisPoint axisPoint) { return axisPoint == null ? string.Empty : axisPoint.DisplayText; }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class DashboardParameterViewModel {
        public DashboardParameterViewModel() { Values = new List<ParameterValueViewModel>(); }
        public string Name { get; set; }
        public string Description { get; set; }
        public object DefaultValue { get; set; }
        public IList<ParameterValueViewModel> Values { get; set; }
        public ParameterType Type { get; set; }
        public bool Visible { get; set; }
    }
    /// <summary>The editor kind a parameter's value takes.</summary>
    public enum ParameterType { String, Bool, DateTime, Float, Guid, Integer }
    public enum DashboardTitleAlignment { Left, Center }
    /// <summary>An image given either inline (Base64) or by URL.</summary>
    public class DashboardImageViewModel {
        public string SourceBase64String { get; set; }
        public string Url { get; set; }
    }
    public class DashboardTitleLayoutViewModel {
        public DashboardImageViewModel ImageViewModel { get; set; }
        public DashboardTitleAlignment Alignment { get; set; }
    }
    public partial class DashboardTitleViewModel {
        public DashboardTitleViewModel() { LayoutModel = new DashboardTitleLayoutViewModel(); }
        public string Text { get; set; }
        public bool Visible { get; set; }
        public bool IncludeMasterFilterValues { get; set; }
        public DashboardTitleLayoutViewModel LayoutModel { get; set; }
    }
    public partial class ImageDashboardItemViewModel {
        public ImageDashboardItemViewModel() { ImageViewModel = new DashboardImageViewModel(); }
        public ImageHorizontalAlignment HorizontalAlignment { get; set; }
        public ImageVerticalAlignment VerticalAlignment { get; set; }
        public ImageSizeMode SizeMode { get; set; }
        public DashboardImageViewModel ImageViewModel { get; set; }
    }
    public enum ImageDataBindingMode { BinaryArray, Uri }
    public partial class BoundImageDashboardItemViewModel {
        public ImageHorizontalAlignment HorizontalAlignment { get; set; }
        public ImageVerticalAlignment VerticalAlignment { get; set; }
        public ImageSizeMode SizeMode { get; set; }
        public string ImageDimensionId { get; set; }
        public string DefaultImageBase64String { get; set; }
        public ImageDataBindingMode DataBindingMode { get; set; }
        public string UriPattern { get; set; }
    }
    /// <summary>One card (or gauge) of a KPI item: the measure it shows and, for a card, its layout.</summary>
    public class KpiElementViewModel {
        public string ID { get; set; }
        public KpiElementDataItemType DataItemType { get; set; }
        public CardLayoutModel Layout { get; set; }
    }
    public partial class CardLayoutModel { }
    public partial class CardDashboardItemViewModel {
        public CardDashboardItemViewModel() { Cards = new List<KpiElementViewModel>(); }
        public IList<KpiElementViewModel> Cards { get; private set; }
    }
    public class ConditionModelBase : DevExpress.DashboardCommon.ConditionModel { }
    public partial class BarConditionModel : ConditionModelBase { }
    public abstract partial class FormatRuleModelBase {
        public ConditionModelBase ConditionModel { get; set; }
    }
    public partial class GridFormatRuleModel : FormatRuleModelBase { }
}

namespace DevExpress.DataAccess.Excel {
    public partial class BeforeFillEventArgs {
        public string FileName { get; set; }
        public System.IO.Stream Stream { get; set; }
        public ExcelDocumentFormat StreamDocumentFormat { get; set; }
        public ExcelSourceOptionsBase SourceOptions { get; set; }
    }
}

namespace DevExpress.DataAccess {
    /// <summary>A named, typed value that data sources and dashboards are filtered by.</summary>
    public class Parameter {
        public Parameter() { Type = typeof(string); }
        public string Name { get; set; }
        public Type Type { get; set; }
        public object Value { get; set; }
    }
}

namespace DevExpress.DashboardCommon {
    public partial class DashboardParameter : DevExpress.DataAccess.Parameter {
        public string Description { get; set; }
        public bool Visible { get; set; } = true;
        public ParameterLookUpSettings LookUpSettings { get; set; }
    }
    /// <summary>Items of a dashboard, found by their component name.</summary>
    public class DashboardItemCollection : System.Collections.ObjectModel.Collection<DashboardItem> {
        public DashboardItem this[string componentName] { get { return this.FirstOrDefault(i => i.ComponentName == componentName); } }
        public bool ContainsName(string componentName) { return this[componentName] != null; }
    }
    public class DashboardItemGroupCollection : System.Collections.ObjectModel.Collection<DashboardItemGroup> {
        public DashboardItemGroup this[string componentName] { get { return this.FirstOrDefault(i => i.ComponentName == componentName); } }
        public bool ContainsName(string componentName) { return this[componentName] != null; }
    }
    public partial class Dashboard {
        DashboardItemCollection items;
        DashboardItemGroupCollection groups;
        public DashboardItemCollection Items { get { return items ?? (items = new DashboardItemCollection()); } }
        public DashboardItemGroupCollection Groups { get { return groups ?? (groups = new DashboardItemGroupCollection()); } }
        /// <summary>An item or a group of the dashboard by its component name.</summary>
        public DashboardItem GetDashboardItem(string componentName) {
            return Items[componentName] ?? Groups[componentName];
        }
        /// <summary>What the title bar shows: the dashboard's title text and visibility.</summary>
        public DashboardTitleViewModel CreateTitleViewModel() {
            return new DashboardTitleViewModel { Text = Title.Text, Visible = Title.Visible };
        }
        /// <summary>The editors of the dashboard's parameters, with their current values as defaults.</summary>
        public IEnumerable<DashboardParameterViewModel> GetParameterViewModels(Dashboard dashboard) {
            return (dashboard ?? this).Parameters.Select(p => new DashboardParameterViewModel {
                Name = p.Name, Description = p.Description, DefaultValue = p.Value, Visible = p.Visible, Type = ToParameterType(p.Type)
            }).ToList();
        }
        static ParameterType ToParameterType(Type type) {
            if(type == typeof(bool)) return ParameterType.Bool;
            if(type == typeof(DateTime)) return ParameterType.DateTime;
            if(type == typeof(float) || type == typeof(double) || type == typeof(decimal)) return ParameterType.Float;
            if(type == typeof(Guid)) return ParameterType.Guid;
            if(type == typeof(int) || type == typeof(long) || type == typeof(short) || type == typeof(byte)) return ParameterType.Integer;
            return ParameterType.String;
        }
    }
    public partial class DashboardItemInteractivityOptions {
        public bool IsDrillDownEnabled { get; set; }
        public DashboardItemMasterFilterMode MasterFilterMode { get; set; }
    }
    public partial class DataDashboardItem {
        /// <summary>The elements (layers, gauges ...) the item's selection runs over; null for items with one element.</summary>
        public IElementContainer ElementContainer { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>Axis labels as percentages.</summary>
    public class NumericAxisPercentFormatter {
        public string Format(object value) {
            return value is IConvertible ? Convert.ToDouble(value, System.Globalization.CultureInfo.CurrentCulture).ToString("P0", System.Globalization.CultureInfo.CurrentCulture) : Convert.ToString(value);
        }
    }
    /// <summary>Axis labels in scientific notation.</summary>
    public class NumericAxisScientificFormatter {
        public string Format(object value) {
            return value is IConvertible ? Convert.ToDouble(value, System.Globalization.CultureInfo.CurrentCulture).ToString("0.##E+0", System.Globalization.CultureInfo.CurrentCulture) : Convert.ToString(value);
        }
    }
    /// <summary>Axis labels whose precision follows the visible range: a narrow range gets more decimals.</summary>
    public partial class NumericFormatter {
        readonly System.Globalization.CultureInfo culture;
        readonly int decimals;
        NumericFormatter(System.Globalization.CultureInfo culture, int decimals) : base(null) { this.culture = culture; this.decimals = decimals; }
        public static NumericFormatter CreateInstance(System.Globalization.CultureInfo culture, double min, double max) {
            double span = Math.Abs(max - min);
            int decimals = span <= 0 || span >= 10 ? 0 : Math.Min(6, (int)Math.Ceiling(-Math.Log10(span)) + 1);
            return new NumericFormatter(culture, decimals);
        }
        public override string Format(object value) {
            if(format != null && value is IConvertible && !(value is string))
                return format.Format(Convert.ToDecimal(value, culture));
            return value is IConvertible ? Convert.ToDouble(value, culture).ToString("N" + decimals, culture) : Convert.ToString(value, culture);
        }
    }

}

namespace DevExpress.DashboardCommon.ViewModel {
    public enum ChartArgumentType { Arguments, DateTime, Decimal, Discrete, Double, Float, Integer, Qualitative }
    public partial class ChartViewerDataControllerBase {
        readonly Dictionary<object, string> argumentTexts = new Dictionary<object, string>();
        public ChartArgumentType ArgumentType { get; set; }
        public void SetArgumentDisplayText(object argument, string text) { argumentTexts[argument ?? DBNull.Value] = text; }
        /// <summary>The text a discrete argument is shown with (its value's text when none was given).</summary>
        public string GetArgumentDisplayText(object argument) {
            string text;
            return argumentTexts.TryGetValue(argument ?? DBNull.Value, out text) ? text : Convert.ToString(argument);
        }
    }
    public partial class TextBoxDashboardItemViewModel {
        /// <summary>The text's RTF document, Base64-encoded.</summary>
        public string Base64Rtf { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>Which items a master item filters, and the range a named period selects.</summary>
    public static partial class DashboardExportModelConfigurator {
        /// <summary>The names of the master-filter items that filter the given item: masters in the same group, or outside any group, that don't ignore masters.</summary>
        public static IEnumerable<string> GetMasterFilterItems(Dashboard dashboard, string itemName) {
            var item = dashboard.GetDashboardItem(itemName) as DataDashboardItem;
            if(item == null || item.InteractivityOptionsBase.IgnoreMasterFilters) return Enumerable.Empty<string>();
            return dashboard.Items.OfType<DataDashboardItem>().Where(master => master != item && IsMaster(master) && (master.Group == null || master.Group == item.Group))
                .Select(master => master.ComponentName).ToList();
        }
        static bool IsMaster(DataDashboardItem item) {
            if(item is FilterElementDashboardItem || item is RangeFilterDashboardItem) return true;
            var options = item.InteractivityOptionsBase as DashboardItemInteractivityOptions;
            return item.MasterFilterMode != DashboardItemMasterFilterMode.None && item.MasterFilterMode != DashboardItemMasterFilterMode.Off
                || options != null && options.MasterFilterMode != DashboardItemMasterFilterMode.None && options.MasterFilterMode != DashboardItemMasterFilterMode.Off;
        }
    }
}

namespace DevExpress.XtraRichEdit {
    public partial class CalculateDocumentVariableEventArgs {
        public CalculateDocumentVariableEventArgs() { }
        public CalculateDocumentVariableEventArgs(string variableName) { VariableName = variableName; }
        public string VariableName { get; private set; }
        public object Value { get; set; }
        public bool Handled { get; set; }
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>A pane of the layout tree is a layout node: a group when it holds panes, an item otherwise.</summary>
    public partial class DashboardPane : Native.IDashboardLayoutNode {
        bool Native.IDashboardLayoutNode.IsGroup { get { return Type != DashboardPaneType.Item; } }
        string Native.IDashboardLayoutNode.DashboardItemName { get { return Type == DashboardPaneType.Panes ? null : Name; } }
        DashboardLayoutGroupOrientation? Native.IDashboardLayoutNode.Orientation { get { return Type == DashboardPaneType.Item ? (DashboardLayoutGroupOrientation?)null : Orientation; } }
        double Native.IDashboardLayoutNode.Weight { get { return Size; } }
        IList<Native.IDashboardLayoutNode> Native.IDashboardLayoutNode.ChildNodes {
            get { return (Panes ?? new List<DashboardPane>()).Cast<Native.IDashboardLayoutNode>().ToList(); }
        }
    }
    public partial class RangeFilterDashboardItem {
        public Dimension Argument { get; set; }
        /// <summary>The named period (e.g. "Last year") selected when the dashboard opens; empty for none.</summary>
        public string DefaultDateTimePeriodName { get; set; }
        /// <summary>Named periods: each maps to a range of the argument's values.</summary>
        public IDictionary<string, object[]> DateTimePeriods { get; } = new Dictionary<string, object[]>();
    }
    public partial class Dimension {
        public string Name { get; set; }
        /// <summary>The caption shown for the dimension: its name, or its data member.</summary>
        public string DisplayName { get { return string.IsNullOrEmpty(Name) ? DataMember : Name; } }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>Reads and writes the layout tree's XML document on streams.</summary>
    public static class XmlHelper {
        public static void CheckStream(System.IO.Stream stream) {
            if(stream == null) throw new ArgumentNullException("stream");
        }
        public static void SaveXmlToStream(System.IO.Stream stream, System.Xml.Linq.XDocument document) { document.Save(stream); }
        /// <summary>The document's root when it has the expected name; otherwise an error.</summary>
        public static System.Xml.Linq.XElement LoadXmlFromStream(System.IO.Stream stream, string rootName) {
            var root = System.Xml.Linq.XDocument.Load(stream).Root;
            if(root == null || root.Name.LocalName != rootName) throw new FormatException(string.Format("The XML's root is not <{0}>.", rootName));
            return root;
        }
    }
    public static partial class DashboardExportModelConfigurator {
        /// <summary>The range a named period selects: the period's own bounds when the item defines it, else the given bounds.</summary>
        public static object[] GetRangePeriodSelection(RangeFilterDashboardItem rangeFilter, string periodName, object[] bounds) {
            object[] range;
            return periodName != null && rangeFilter.DateTimePeriods.TryGetValue(periodName, out range) ? range : bounds;
        }
    }
}

namespace DevExpress.DashboardCommon.Layout {
    /// <summary>Creates the panes of a layout tree read from XML.</summary>
    public class DashboardPaneFactory {
        public virtual DashboardPane CreatePane(DashboardPaneType type, string name) { return new DashboardPane { Type = type, Name = name, Panes = new List<DashboardPane>() }; }
    }
    /// <summary>The layout tree as XML: &lt;LayoutTree&gt;&lt;Pane Type=".." Name=".." Orientation=".." Size=".."&gt;..&lt;/Pane&gt;&lt;/LayoutTree&gt;.</summary>
    public static class DashboardLayoutSerializer {
        public static System.Xml.Linq.XElement SaveLayoutToXml(DashboardPane pane) {
            return new System.Xml.Linq.XElement("LayoutTree", SavePane(pane));
        }
        static System.Xml.Linq.XElement SavePane(DashboardPane pane) {
            var element = new System.Xml.Linq.XElement("Pane", new System.Xml.Linq.XAttribute("Type", pane.Type), new System.Xml.Linq.XAttribute("Orientation", pane.Orientation),
                new System.Xml.Linq.XAttribute("Size", pane.Size.ToString(System.Globalization.CultureInfo.InvariantCulture)));
            if(pane.Name != null) element.Add(new System.Xml.Linq.XAttribute("Name", pane.Name));
            if(pane.Panes != null) foreach(DashboardPane child in pane.Panes) element.Add(SavePane(child));
            return element;
        }
        public static object LoadLayoutFromXml(System.Xml.Linq.XElement layoutTree, DashboardPaneFactory factory) {
            var pane = layoutTree.Element("Pane");
            return pane == null ? null : LoadPane(pane, factory);
        }
        static DashboardPane LoadPane(System.Xml.Linq.XElement element, DashboardPaneFactory factory) {
            var pane = factory.CreatePane((DashboardPaneType)Enum.Parse(typeof(DashboardPaneType), (string)element.Attribute("Type")), (string)element.Attribute("Name"));
            var orientation = (string)element.Attribute("Orientation");
            if(orientation != null) pane.Orientation = (DashboardLayoutGroupOrientation)Enum.Parse(typeof(DashboardLayoutGroupOrientation), orientation);
            pane.Size = double.Parse((string)element.Attribute("Size") ?? "0", System.Globalization.CultureInfo.InvariantCulture);
            foreach(var child in element.Elements("Pane")) pane.Panes.Add(LoadPane(child, factory));
            return pane;
        }
    }
}

namespace DevExpress.DashboardCommon.Native.DashboardRestfulService {
    /// <summary>A map cluster: where it is drawn and the points (selection rows) it gathers.</summary>
    public partial class ClusterDto {
        public ClusterDto() { Cluster = new ClusterLocation(); Points = new ClusterPoints(); }
        public ClusterLocation Cluster { get; set; }
        public ClusterPoints Points { get; set; }
    }
    public class ClusterLocation {
        public double Latitude { get; set; }
        public double Longitude { get; set; }
    }
    /// <summary>The selection rows (dimension values) of a cluster's points.</summary>
    public class ClusterPoints {
        readonly List<object[]> rows = new List<object[]>();
        public void Add(params object[] row) { rows.Add(row); }
        public IEnumerable<object[]> AsSelectionRows() { return rows; }
    }
    public partial class XpfItemModel {
        /// <summary>The item's kind as the viewer names it: "GROUP" for a group, else its class name without "DashboardItem", upper-cased.</summary>
        public string ItemType {
            get {
                if(DashboardItem is DashboardItemGroup) return "GROUP";
                string name = DashboardItem == null ? string.Empty : DashboardItem.GetType().Name;
                return (name.EndsWith("DashboardItem") ? name.Substring(0, name.Length - "DashboardItem".Length) : name).ToUpperInvariant();
            }
        }
    }
}

namespace DevExpress.Data.Utils {
    /// <summary>An event handler that holds its owner weakly: once the owner is collected, the next event unsubscribes the handler.</summary>
    public class WeakEventHandler<TOwner, TEventArgs, THandler> where TOwner : class {
        readonly WeakReference owner;
        readonly Action<TOwner, object, TEventArgs> onEvent;
        readonly Action<WeakEventHandler<TOwner, TEventArgs, THandler>, object> unsubscribe;
        public WeakEventHandler(TOwner owner, Action<TOwner, object, TEventArgs> onEvent, Action<WeakEventHandler<TOwner, TEventArgs, THandler>, object> unsubscribe, Func<WeakEventHandler<TOwner, TEventArgs, THandler>, THandler> createHandler) {
            this.owner = new WeakReference(owner); this.onEvent = onEvent; this.unsubscribe = unsubscribe;
            Handler = createHandler(this);
        }
        public THandler Handler { get; private set; }
        public void OnEvent(object sender, TEventArgs e) {
            var target = owner.Target as TOwner;
            if(target != null) onEvent(target, sender, e);
            else unsubscribe(this, sender);
        }
    }
}

namespace DevExpress.DashboardCommon {
    public partial class DataDashboardItem {
        public event EventHandler<RequestDrillDownParametersEventArgs> RequestDrillDownParameters;
        public event EventHandler<RequestDrillDownControllerEventArgs> RequestDrillDownController;
        /// <summary>Asks the viewer's controller for the item's drill-down parameters (null when no controller answers).</summary>
        public Native.IDrillDownParameters GetDrillDownParameters() {
            var args = new RequestDrillDownParametersEventArgs();
            var handler = RequestDrillDownParameters; if(handler != null) handler(this, args);
            return args.Parameters;
        }
        public IDrillDownController GetDrillDownController() {
            var args = new RequestDrillDownControllerEventArgs();
            var handler = RequestDrillDownController; if(handler != null) handler(this, args);
            return args.Controller;
        }
    }
    public partial class RequestDrillDownParametersEventArgs {
        public Native.IDrillDownParameters Parameters { get; set; }
    }
    public partial class RequestDrillDownControllerEventArgs {
        public IDrillDownController Controller { get; set; }
    }
    public partial interface IDrillDownController {
        IList<object> DrillDownUniqueValues { get; }
        void SetDrillDownState(Native.DashboardItemStateInternal state);
    }
}

namespace DevExpress.DashboardCommon.Native {
    public interface IDrillDownParameters {
        IList<object> DrillDownUniqueValues { get; }
    }
    /// <summary>The part of an item's state the drill-down controller keeps.</summary>
    public class DashboardItemStateInternal {
        public DashboardItemStateInternal() { DrillDownState = new List<object>(); }
        public List<object> DrillDownState { get; set; }
    }
    /// <summary>Keeps the values an item is drilled down through (one per level).</summary>
    public class DrillDownController : IDrillDownController, IDrillDownParameters {
        readonly List<object> values = new List<object>();
        public IList<object> DrillDownUniqueValues { get { return values; } }
        public void SetDrillDownState(DashboardItemStateInternal state) {
            values.Clear();
            if(state != null && state.DrillDownState != null) values.AddRange(state.DrillDownState);
        }
    }
    public interface IInteractivitySession {
        IDrillDownController DrillDownController { get; }
    }
    /// <summary>Opens an item's interactivity session: a drill-down controller when the item drills down.</summary>
    public static class InteractivityManager {
        class Session : IInteractivitySession {
            public IDrillDownController DrillDownController { get; set; }
        }
        public static IInteractivitySession CreateSession(DataDashboardItem item) {
            return item == null ? null : new Session { DrillDownController = new DrillDownController() };
        }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>The bounds of a range filter's argument scale.</summary>
    public class RangeClientScaleData {
        public object StartValue { get; set; }
        public object EndValue { get; set; }
    }
    /// <summary>The scale of a range filter: the smallest and largest argument values of its data.</summary>
    public static partial class RangeFilterDataHelper {
        public static RangeClientScaleData CreateScaleData(MultiDimensionalData data) {
            var values = data == null ? new List<object>() : data.Axes.Values.SelectMany(a => a.RootPoint.GetAxisPoints()).Where(p => p.Dimension != null && p.Value != null).Select(p => p.Value).ToList();
            var comparable = values.OfType<IComparable>().ToList();
            var result = new RangeClientScaleData();
            if(comparable.Count > 0) {
                result.StartValue = comparable.Aggregate((a, b) => Comparer<object>.Default.Compare(a, b) <= 0 ? a : b);
                result.EndValue = comparable.Aggregate((a, b) => Comparer<object>.Default.Compare(a, b) >= 0 ? a : b);
            }
            return result;
        }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    /// <summary>Lays out a card item's data: one card per leaf point of the card axis and card of the item.</summary>
    public class CardViewerDataController {
        readonly MultiDimensionalData data;
        readonly CardDashboardItemViewModel viewModel;
        public CardViewerDataController(MultiDimensionalData data, CardDashboardItemViewModel viewModel, bool isDrillUpButtonVisible, bool isDesignMode) {
            this.data = data; this.viewModel = viewModel;
        }
        /// <summary>The axis points and the layout data of each card; the callback gets a warning when a card has no layout.</summary>
        public Tuple<IList<AxisPoint>, IList<CardLayoutData>> GetAxisPointCardLayoutData(Action<string> warning) {
            var points = new List<AxisPoint>();
            var layouts = new List<CardLayoutData>();
            DataAxis axis = data == null ? null : data.Axes.Values.FirstOrDefault();
            IEnumerable<AxisPoint> leaves = axis == null ? Enumerable.Empty<AxisPoint>() : axis.RootPoint.GetAxisPoints().Where(p => p.ChildItems.Count == 0);
            if(axis != null && !leaves.Any()) leaves = new[] { axis.RootPoint };
            foreach(AxisPoint point in leaves)
                foreach(KpiElementViewModel card in viewModel.Cards) {
                    if(card.Layout == null && warning != null) warning(card.ID);
                    points.Add(point);
                    layouts.Add(CardLayoutData.Create(data, point, card));
                }
            return Tuple.Create<IList<AxisPoint>, IList<CardLayoutData>>(points, layouts);
        }
    }
}

namespace DevExpress.DashboardExport {
    /// <summary>The save-dialog filter for an export format.</summary>
    public static class FileFilters {
        public static string GetFileFilters(DevExpress.DashboardCommon.DashboardExportFormat format, DevExpress.DashboardCommon.DashboardImageExportOptions imageOptions,
            DevExpress.DashboardCommon.DashboardPdfExportOptions pdfOptions, DevExpress.DashboardCommon.DashboardExcelExportOptions excelOptions) {
            switch(format) {
                case DevExpress.DashboardCommon.DashboardExportFormat.PDF:
                case DevExpress.DashboardCommon.DashboardExportFormat.Pdf: return "PDF Files (*.pdf)|*.pdf";
                case DevExpress.DashboardCommon.DashboardExportFormat.Image:
                    var image = imageOptions != null ? imageOptions.Format : DevExpress.DashboardCommon.DashboardExportImageFormat.Png;
                    return image == DevExpress.DashboardCommon.DashboardExportImageFormat.Gif ? "GIF Files (*.gif)|*.gif" : image == DevExpress.DashboardCommon.DashboardExportImageFormat.Jpg ? "JPEG Files (*.jpg)|*.jpg" : "PNG Files (*.png)|*.png";
                default:
                    var excel = excelOptions != null ? excelOptions.Format : DevExpress.DashboardCommon.ExcelFormat.Xlsx;
                    return excel == DevExpress.DashboardCommon.ExcelFormat.Csv ? "CSV Files (*.csv)|*.csv" : excel == DevExpress.DashboardCommon.ExcelFormat.Xls ? "Excel 97-2003 Files (*.xls)|*.xls" : "Excel Files (*.xlsx)|*.xlsx";
            }
        }
    }
}

namespace DevExpress.DashboardCommon {
    public partial class DataDashboardItem {
        readonly List<Dimension> dimensions = new List<Dimension>();
        readonly List<string> axisNames = new List<string> { "Default" };
        /// <summary>The data source the item reads.</summary>
        public IDashboardDataSource DataSource { get; set; }
        /// <summary>All dimensions the item shows, in level order.</summary>
        public IList<Dimension> Dimensions { get { return dimensions; } }
        /// <summary>The axes of the item's data ("Default" unless the item has others).</summary>
        public IList<string> AxisNames { get { return axisNames; } }
        public string[] GetDimensionIds() { return dimensions.Select(d => d.UniqueId).ToArray(); }
        public string[] GetAxisNames() { return axisNames.ToArray(); }
        /// <summary>How many values a selection row of the item holds.</summary>
        public int GetSelectionLength() { return SelectionDimensionList.Count; }
    }
    /// <summary>A row of values (one per dimension) as the viewer's API takes and gives them.</summary>
    public partial class DashboardDataRow : IEnumerable<object> {
        readonly object[] values;
        public DashboardDataRow(params object[] values) { this.values = values ?? new object[0]; }
        public int Length { get { return values.Length; } }
        public object this[int index] { get { return values[index]; } }
        public IEnumerator<object> GetEnumerator() { return ((IEnumerable<object>)values).GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return values.GetEnumerator(); }
    }
    public partial class CustomParametersEventArgs {
        public CustomParametersEventArgs() : this(new List<DevExpress.Data.IParameter>()) { }
        public CustomParametersEventArgs(List<DevExpress.Data.IParameter> parameters) { Parameters = parameters; }
        public List<DevExpress.Data.IParameter> Parameters { get; set; }
    }
    public partial class BeforeLoadCustomAssemblyEventArgs {
        public BeforeLoadCustomAssemblyEventArgs() { }
        public BeforeLoadCustomAssemblyEventArgs(string contextName, string assemblyPath) { ContextName = contextName; AssemblyPath = assemblyPath; }
        public string ContextName { get; private set; }
        public string AssemblyPath { get; private set; }
        public bool AllowLoading { get; set; }
    }
    public partial class DashboardCustomAssemblyLoadingEventArgs {
        public DashboardCustomAssemblyLoadingEventArgs(string dataSourceName, string dataSourceComponentName, string contextName, string assemblyPath, bool allowLoading) {
            DataSourceName = dataSourceName; DataSourceComponentName = dataSourceComponentName; ContextName = contextName; AssemblyPath = assemblyPath; AllowLoading = allowLoading;
        }
        public string DataSourceName { get; private set; }
        public string DataSourceComponentName { get; private set; }
        public string ContextName { get; private set; }
        public string AssemblyPath { get; private set; }
        public bool AllowLoading { get; set; }
    }
    public partial class DataLoadingEventArgs {
        public DataLoadingEventArgs(string dataSourceComponentName, string dataSourceName, IEnumerable<DevExpress.Data.IParameter> parameters) {
            DataSourceComponentName = dataSourceComponentName; DataSourceName = dataSourceName; Parameters = parameters;
        }
        public string DataSourceComponentName { get; private set; }
        public string DataSourceName { get; private set; }
        public IEnumerable<DevExpress.Data.IParameter> Parameters { get; private set; }
        /// <summary>The data a handler supplies for the data source.</summary>
        public object Data { get; set; }
    }
    public partial class DashboardConfigureDataConnectionEventArgs {
        public DashboardConfigureDataConnectionEventArgs(string connectionName, string dataSourceName, DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase connectionParameters) {
            ConnectionName = connectionName; DataSourceName = dataSourceName; ConnectionParameters = connectionParameters;
        }
        public string ConnectionName { get; private set; }
        public string DataSourceName { get; private set; }
        public DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase ConnectionParameters { get; set; }
    }
    public class DashboardConnectionErrorEventArgs : DevExpress.DataAccess.Sql.ConnectionErrorEventArgs {
        public DashboardConnectionErrorEventArgs(string connectionName, string dataSourceName, DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase connectionParameters, Exception exception, string componentName)
            : base(connectionName, connectionParameters, exception) { DataSourceName = dataSourceName; DataSourceComponentName = componentName; }
        public string DataSourceName { get; private set; }
        public string DataSourceComponentName { get; private set; }
    }
    public partial class CustomFilterExpressionEventArgs {
        public CustomFilterExpressionEventArgs() { }
        public CustomFilterExpressionEventArgs(string dataSourceComponentName, string dataSourceName, string queryName) {
            DataSourceComponentName = dataSourceComponentName; DataSourceName = dataSourceName; QueryName = queryName;
        }
        public string DataSourceComponentName { get; private set; }
        public string DataSourceName { get; private set; }
        public string QueryName { get; private set; }
        public string TableName { get; set; }
        public DevExpress.Data.Filtering.CriteriaOperator FilterExpression { get; set; }
    }
    public partial class DashboardCustomFilterExpressionEventArgs {
        public DashboardCustomFilterExpressionEventArgs(IDashboardDataSource dataSource, string tableName) { DataSource = dataSource; TableName = tableName; }
        public IDashboardDataSource DataSource { get; private set; }
        public string TableName { get; private set; }
        public DevExpress.Data.Filtering.CriteriaOperator FilterExpression { get; set; }
    }

    /// <summary>The dashboard's layout tree and the events it raises while its data loads.</summary>
    public partial class Dashboard {
        /// <summary>The root of the layout tree; null until a layout is built or loaded.</summary>
        public Native.IDashboardLayoutNode LayoutRoot { get; set; }
        /// <summary>Builds the default layout: the groups and the items outside groups side by side, each group's items inside it, all of equal weight.</summary>
        public void RebuildLayout(int width, int height) {
            var root = new DashboardPane { Type = DashboardPaneType.Panes, Panes = new List<DashboardPane>(),
                Orientation = width >= height ? DashboardLayoutGroupOrientation.Horizontal : DashboardLayoutGroupOrientation.Vertical, Size = 1 };
            foreach(DashboardItemGroup group in Groups) {
                var pane = new DashboardPane { Type = DashboardPaneType.Dashboard, Name = group.ComponentName, Panes = new List<DashboardPane>(), Orientation = DashboardLayoutGroupOrientation.Vertical, Size = 1 };
                foreach(DashboardItem item in Items.Where(i => i.Group == group)) pane.Panes.Add(new DashboardPane { Type = DashboardPaneType.Item, Name = item.ComponentName, Size = 1 });
                root.Panes.Add(pane);
            }
            foreach(DashboardItem item in Items.Where(i => i.Group == null)) root.Panes.Add(new DashboardPane { Type = DashboardPaneType.Item, Name = item.ComponentName, Size = 1 });
            LayoutRoot = root;
        }
        public event EventHandler<CustomParametersEventArgs> CustomParameters;
        public event EventHandler<ValidateDashboardCustomSqlQueryEventArgs> ValidateCustomSqlQuery;
        public event EventHandler<DashboardCustomAssemblyLoadingEventArgs> CustomAssemblyLoading;
        public event EventHandler<DataLoadingEventArgs> DataLoading;
        public event EventHandler<DashboardConfigureDataConnectionEventArgs> ConfigureDataConnection;
        public event EventHandler<DashboardConnectionErrorEventArgs> ConnectionError;
        public event EventHandler<CustomFilterExpressionEventArgs> CustomFilterExpression;
        public event EventHandler<DataLoadingErrorEventArgs> DataLoadingError;
        public bool NeedToRaiseCustomParameters() { return CustomParameters != null; }
        public bool NeedToRaiseValidateCustomSqlQuery() { return ValidateCustomSqlQuery != null; }
        public bool NeedToRaiseCustomAssemblyLoading() { return CustomAssemblyLoading != null; }
        public bool NeedToRaiseDataLoading() { return DataLoading != null; }
        public bool NeedToRaiseConfigureDataConnection() { return ConfigureDataConnection != null; }
        public bool NeedToRaiseConnectionError() { return ConnectionError != null; }
        public bool NeedToRaiseCustomFilterExpression() { return CustomFilterExpression != null; }
        public bool NeedToRaiseDataLoadingError() { return DataLoadingError != null; }
        public void RaiseCustomParameters(CustomParametersEventArgs args) { var h = CustomParameters; if(h != null) h(this, args); }
        public void RaiseValidateCustomSqlQuery(ValidateDashboardCustomSqlQueryEventArgs args) { var h = ValidateCustomSqlQuery; if(h != null) h(this, args); }
        public void RaiseCustomAssemblyLoading(DashboardCustomAssemblyLoadingEventArgs args) { var h = CustomAssemblyLoading; if(h != null) h(this, args); }
        /// <summary>Asks the handlers for the data of a data source; null when none supplies it.</summary>
        public object RaiseDataLoading(IDashboardDataSource dataSource, IEnumerable<DevExpress.Data.IParameter> parameters) {
            var args = new DataLoadingEventArgs(dataSource == null ? null : dataSource.ComponentName, dataSource == null ? null : dataSource.Name, parameters);
            var h = DataLoading; if(h != null) h(this, args);
            return args.Data;
        }
        public void RaiseConfigureDataConnection(DashboardConfigureDataConnectionEventArgs args) { var h = ConfigureDataConnection; if(h != null) h(this, args); }
        public void RaiseConnectionError(DashboardConnectionErrorEventArgs args) { var h = ConnectionError; if(h != null) h(this, args); }
        public void RaiseCustomFilterExpression(CustomFilterExpressionEventArgs args) { var h = CustomFilterExpression; if(h != null) h(this, args); }
        public void RaiseDataLoadingError(DataLoadingErrorEventArgs args) { var h = DataLoadingError; if(h != null) h(this, args); }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>The messages the viewer's API throws and shows.</summary>
    public static class DashboardMessageHelper {
        public const string MessageEmptyDrillDownValue = "The drill-down value is empty.";
        public const string ErrorDateTimePeriodDoesNotExists = "The range filter has no date-time period with this name.";
        public const string MessageInteractivityDashboardItemNotFound = "The dashboard has no item with this name.";
        public const string MessageInteractivityOperationNotAvailable = "This interactivity operation is not available for the dashboard item.";
        public const string MessageInteractivityRangeFilterRequired = "The dashboard item is not a range filter.";
        public const string MessageSameAxisPointsWarning = "The values belong to different axis points of one level.";
    }
}

namespace DevExpress.DashboardCommon.ViewerData {
    public partial class DataAxis {
        /// <summary>The points of the axis at the dimension's level.</summary>
        public IEnumerable<AxisPoint> GetPointsByDimension(DimensionDescriptor dimension) {
            return RootPoint.GetAxisPoints().Where(p => p.Dimension == dimension);
        }
    }
}

namespace DevExpress.DashboardWpf {
    public partial class Dashboard {
        /// <summary>The data sources, also found by component name.</summary>
        public new DashboardDataSourceCollection DataSources { get { return new DashboardDataSourceCollection(base.DataSources); } }
    }
    /// <summary>A view of a dashboard's data sources that finds them by component name.</summary>
    public class DashboardDataSourceCollection : IEnumerable<DevExpress.DashboardCommon.IDashboardDataSource> {
        readonly List<DevExpress.DashboardCommon.IDashboardDataSource> list;
        public DashboardDataSourceCollection(List<DevExpress.DashboardCommon.IDashboardDataSource> list) { this.list = list; }
        public DevExpress.DashboardCommon.IDashboardDataSource this[string componentName] { get { return list.FirstOrDefault(d => d.ComponentName == componentName); } }
        public DevExpress.DashboardCommon.IDashboardDataSource this[int index] { get { return list[index]; } }
        public int Count { get { return list.Count; } }
        public DevExpress.DashboardCommon.IDashboardDataSource FindFirst(Predicate<DevExpress.DashboardCommon.IDashboardDataSource> match) { return list.Find(match); }
        public void ForEach(Action<DevExpress.DashboardCommon.IDashboardDataSource> action) { list.ForEach(action); }
        public IEnumerator<DevExpress.DashboardCommon.IDashboardDataSource> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }
}

namespace DevExpress.DataAccess.Sql {
    /// <summary>The schema provider the viewer hands to SQL data sources (no extra schema work of its own).</summary>
    public class DBSchemaProviderEx : IDBSchemaProviderEx { }
}

namespace DevExpress.DataAccess.ObjectBinding {
    /// <summary>An object data source: the object or type whose members feed the dashboard, and the member that gives the data.</summary>
    public class ObjectDataSource {
        public string Name { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }
    }
}

namespace DevExpress.DataAccess.Native.ObjectBinding {
    /// <summary>Applies the loading behaviour to object data sources: LoadSafely drops their data objects, Prompt asks first and drops them when the answer is to cancel.</summary>
    public class ObjectDataSourceProcessor {
        public void ProcessDataSources(IEnumerable<DevExpress.DataAccess.ObjectBinding.ObjectDataSource> dataSources, DevExpress.DataAccess.DocumentLoadingBehavior behavior, Func<bool> cancelLoading) {
            var sources = dataSources.Where(d => d.DataSource != null && !(d.DataSource is Type)).ToList();
            if(sources.Count == 0 || behavior == DevExpress.DataAccess.DocumentLoadingBehavior.LoadAsIs) return;
            if(behavior == DevExpress.DataAccess.DocumentLoadingBehavior.Prompt && (cancelLoading == null || !cancelLoading())) return;
            foreach(var source in sources) source.DataSource = source.DataSource.GetType();
        }
    }
}

namespace DevExpress.DataAccess.Localization {
    public enum DataAccessStringId { ObjectDataSourceKeyFieldMissingWarning }
    public static class DataAccessLocalizer {
        public static string GetString(DataAccessStringId id) {
            switch(id) {
                case DataAccessStringId.ObjectDataSourceKeyFieldMissingWarning: return "The dashboard's object data sources hold objects of their own. Do you want to load them?";
                default: return id.ToString();
            }
        }
    }
}

namespace DevExpress.DashboardCommon.Native.DashboardRestfulService {
    /// <summary>
    /// The viewer's data service over a dashboard model: items, layout and item view models come from the model; the dashboard
    /// engine that computes item data from data sources is not part of this stand-in, so an item's data is empty until a host fills it.
    /// </summary>
    public class XPFService : IXPFService {
        readonly IDataServiceConfigurator configurator;
        readonly IDataEventsProvider eventsProvider;
        public XPFService(IDataServiceConfigurator configurator, IDataEventsProvider eventsProvider, DevExpress.DashboardWpf.Dashboard dashboard) {
            this.configurator = configurator; this.eventsProvider = eventsProvider; Dashboard = dashboard;
        }
        public DevExpress.DashboardWpf.Dashboard Dashboard { get; private set; }
        /// <summary>Called when a data source changed; the data is read again on the next request.</summary>
        public void ReloadDataSource(string dataSourceName) { }
        public XpfItemModel GetItemModel(string itemName) {
            DashboardItem item = Dashboard.GetDashboardItem(itemName);
            return item == null ? null : new XpfItemModel(item);
        }
        /// <summary>The dashboard's layout tree; the default layout when it has none.</summary>
        public DashboardPane GetLayout() {
            if(Dashboard.LayoutRoot == null) Dashboard.RebuildLayout(1, 1);
            return Dashboard.LayoutRoot as DashboardPane;
        }
        public DashboardItemDataInfo GetDashboardItemData(XpfItemState state) {
            DashboardItem item = state == null ? null : Dashboard.GetDashboardItem(state.ItemName);
            return new DashboardItemDataInfo { MDData = new ViewerData.MultiDimensionalData(), ViewModel = item == null ? null : item.CreateViewModel() };
        }
        public DashboardItemDataInfo GetGridData(XpfItemState state) { return GetDashboardItemData(state); }
        public DashboardItemDataInfo GetFilterInfo(XpfItemState state) { return GetDashboardItemData(state); }
        public DashboardUnderlyingDataSet GetUnderlyingData(XpfItemState state, System.Collections.IList columnValues, System.Collections.IList rowValues, System.Collections.IList untypedColumnNames) {
            return new DashboardUnderlyingDataSet();
        }
        /// <summary>Printing an item needs the engine's printable documents: none here.</summary>
        public DevExpress.XtraPrinting.IPrintable GetPrintableComponent(string dashboardItemName, DashboardState state) { return null; }
        public IEnumerable<ParameterValueViewModel> GetParameterValues(string dataSourceId, Type parameterType, DynamicListLookUpSettings lookUpSettings) {
            return Enumerable.Empty<ParameterValueViewModel>();
        }
        public void PerformExport(System.IO.Stream stream, string itemName, DashboardExportFormat format, DashboardExportMode exportMode, IDashboardExportOptions options, IEnumerable<DashboardItemState> itemStates, int width, int height) {
            throw new NotSupportedException("Exporting a dashboard needs the dashboard engine's document builder, which this viewer stand-in does not hold.");
        }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class ChartViewerDataControllerBase {
        public ChartViewerDataControllerBase() { }
        protected ChartViewerDataControllerBase(DashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode) {
            ItemViewModel = viewModel; Data = data; ConfiguratorCache = configuratorCache; DrillDownState = drillDownState; IsDesignMode = isDesignMode;
        }
        public DashboardItemViewModel ItemViewModel { get; private set; }
        public MultiDimensionalData Data { get; private set; }
        public ChartSeriesConfiguratorCache ConfiguratorCache { get; private set; }
        public IDictionary<string, IList> DrillDownState { get; private set; }
        public bool IsDesignMode { get; private set; }
    }
    public partial class PieDashboardItemViewModel {
        /// <summary>The pies show the measures as their arguments (no argument dimension).</summary>
        public bool ProvideValuesAsArguments { get; set; }
        /// <summary>The member the pies are split by; null when there is one pie.</summary>
        public string SummarySeriesMember { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    /// <summary>The data controllers of the chart-like items: each keeps the item's view model, data and drill-down state for the viewer.</summary>
    public class ChartViewerDataController : AxesChartViewerDataController {
        public ChartViewerDataController(ChartDashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode)
            : base(viewModel, data, configuratorCache, drillDownState, isDesignMode) { }
    }
    public partial class ScatterChartViewerDataController : AxesChartViewerDataController {
        public ScatterChartViewerDataController(ScatterChartDashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode)
            : base(viewModel, data, configuratorCache, drillDownState, isDesignMode) { }
    }
    public partial class PieViewerDataControllerBase : ChartViewerDataControllerBase {
        public PieViewerDataControllerBase(PieDashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode)
            : base(viewModel, data, configuratorCache, drillDownState, isDesignMode) { }
        public PieDashboardItemViewModel PieViewModel { get { return (PieDashboardItemViewModel)ItemViewModel; } }
    }
    /// <summary>Pies whose values are their arguments.</summary>
    public class PieViewerOnlySeriesDataController : PieViewerDataControllerBase {
        public PieViewerOnlySeriesDataController(PieDashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode)
            : base(viewModel, data, configuratorCache, drillDownState, isDesignMode) { }
    }
    /// <summary>One pie split by its arguments.</summary>
    public class PieViewerOnlyArgumentsDataController : PieViewerDataControllerBase {
        public PieViewerOnlyArgumentsDataController(PieDashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode)
            : base(viewModel, data, configuratorCache, drillDownState, isDesignMode) { }
    }
    /// <summary>Pies whose elements (one pie each) can be selected.</summary>
    public class PieViewerElementSelectionEnabledDataController : PieViewerDataControllerBase {
        public PieViewerElementSelectionEnabledDataController(PieDashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode)
            : base(viewModel, data, configuratorCache, drillDownState, isDesignMode) { }
    }
    /// <summary>Pies split by series, each split by arguments.</summary>
    public class PieViewerArgumentsAndSeriesDataController : PieViewerDataControllerBase {
        public PieViewerArgumentsAndSeriesDataController(PieDashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode)
            : base(viewModel, data, configuratorCache, drillDownState, isDesignMode) { }
    }
    public partial class RangeFilterViewerDataController : ChartViewerDataControllerBase {
        public RangeFilterViewerDataController(RangeFilterDashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode)
            : base(viewModel, data, configuratorCache, drillDownState, isDesignMode) { }
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>Rows of an item's data with the columns (properties) to read from each row.</summary>
    public partial class ReadOnlyTypedList {
        readonly List<object> rows = new List<object>();
        public ReadOnlyTypedList() : this(new PropertyDescriptorCollection(null)) { }
        public ReadOnlyTypedList(PropertyDescriptorCollection properties) { Properties = new TypedListProperties(properties); }
        public TypedListProperties Properties { get; private set; }
        public int Count { get { return rows.Count; } }
        public object this[int index] { get { return rows[index]; } }
        public void AddRow(object row) { rows.Add(row); }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    /// <summary>A grid item's rows; bar columns scale their values between the column's minimum and maximum.</summary>
    public partial class GridMultiDimensionalDataSource : ReadOnlyTypedList {
        public const string DeltaDescriptorPostFix = "_Delta";
        public const string SparklineStartDisplayText = "_SparklineStart";
        public const string SparklineEndDisplayText = "_SparklineEnd";
        readonly Dictionary<string, Native.DecimalMinMaxCalculator> barCalculators = new Dictionary<string, Native.DecimalMinMaxCalculator>();
        public GridMultiDimensionalDataSource() { }
        public GridMultiDimensionalDataSource(PropertyDescriptorCollection properties) : base(properties) { }
        /// <summary>The bar scale of a column, computed over the column's values on first use.</summary>
        public Native.DecimalMinMaxCalculator GetBarCalculator(string columnId) {
            Native.DecimalMinMaxCalculator calculator;
            if(!barCalculators.TryGetValue(columnId, out calculator)) {
                PropertyDescriptor column = Properties[columnId];
                var values = new List<decimal>();
                for(int i = 0; i < Count; i++) {
                    object value = column == null ? null : column.GetValue(this[i]);
                    if(value is IConvertible) { try { values.Add(Convert.ToDecimal(value)); } catch(FormatException) { } catch(InvalidCastException) { } }
                }
                barCalculators[columnId] = calculator = new Native.DecimalMinMaxCalculator(values);
            }
            return calculator;
        }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>Scales values to [-1, 1] by the largest absolute value of a column; the zero position is where 0 falls on the bar (0..1).</summary>
    public class DecimalMinMaxCalculator {
        readonly decimal min, max;
        public DecimalMinMaxCalculator(IEnumerable<decimal> values) {
            var list = values.ToList();
            min = list.Count == 0 ? 0 : Math.Min(0, list.Min());
            max = list.Count == 0 ? 0 : Math.Max(0, list.Max());
        }
        decimal Span { get { return max - min; } }
        public decimal AbsoluteZeroPosition { get { return Span == 0 ? 0 : -min / Span; } }
        public decimal NormalizeValue(decimal value) { return Span == 0 ? 0 : value / Span; }
    }
}

namespace DevExpress.DashboardCommon.Native.DashboardRestfulService {
    public partial class DashboardItemDataInfo {
        /// <summary>The item's rows as the viewer binds them (a grid's data source).</summary>
        public object Data { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    /// <summary>A geo-point map's rows: one per point (or cluster), with columns named after what they hold (Latitude, Longitude, Value ...).</summary>
    public partial class GeoPointMapMultiDimensionalDataSource : ReadOnlyTypedList {
        public GeoPointMapMultiDimensionalDataSource() { }
        public GeoPointMapMultiDimensionalDataSource(PropertyDescriptorCollection properties) : base(properties) { }
        /// <summary>The value of the named column in a row; null when the data has no such column.</summary>
        public object GetValue(int index, string columnName) {
            PropertyDescriptor column = Properties[columnName];
            return column == null ? null : column.GetValue(this[index]);
        }
    }
    /// <summary>One point of a geo-point map read from its row: location, value, the points it clusters and its tooltip.</summary>
    public partial class GeoPointData {
        readonly GeoPointMapMultiDimensionalDataSource data;
        readonly int index;
        public GeoPointData(GeoPointMapDashboardItemViewModel viewModel, GeoPointMapMultiDimensionalDataSource data, int index) {
            ViewModel = viewModel; this.data = data; this.index = index;
        }
        public GeoPointMapDashboardItemViewModel ViewModel { get; private set; }
        object Get(string column) { return data == null ? null : data.GetValue(index, column); }
        public object Latitude { get { return Get("Latitude"); } }
        public object Longitude { get { return Get("Longitude"); } }
        /// <summary>The location the point selects by: its own, or the cluster's when it stands for several points.</summary>
        public object LatitudeSelection { get { return Get("LatitudeSelection") ?? Latitude; } }
        public object LongitudeSelection { get { return Get("LongitudeSelection") ?? Longitude; } }
        public object Value { get { return Get("Value"); } }
        public string DisplayText { get { return Convert.ToString(Get("DisplayText") ?? Value, System.Globalization.CultureInfo.CurrentCulture); } }
        /// <summary>How many points the cluster gathers (1 for a single point).</summary>
        public int ClusteredCount { get { object count = Get("ClusteredCount"); return count == null ? 1 : Convert.ToInt32(count, System.Globalization.CultureInfo.InvariantCulture); } }
        public IList<string> MainTooltip { get { return AsList<string>(Get("MainTooltip")); } }
        public IList<string> TooltipDimensions { get { return AsList<string>(Get("TooltipDimensions")); } }
        public IList<object> TooltipMeasures { get { return AsList<object>(Get("TooltipMeasures")); } }
        static IList<T> AsList<T>(object value) {
            var list = value as IEnumerable;
            return list == null || value is string ? new List<T>() : list.Cast<object>().Select(x => x is T ? (T)x : default(T)).ToList();
        }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    /// <summary>A colour as the engine passes it (ARGB bytes).</summary>
    public class ColorModel {
        public ColorModel() { }
        public ColorModel(byte a, byte r, byte g, byte b) { A = a; R = r; G = g; B = b; }
        public byte A { get; set; }
        public byte R { get; set; }
        public byte G { get; set; }
        public byte B { get; set; }
    }
    public partial class MapColorizerViewModel {
        /// <summary>The colorizer's own colours; null to use the theme's.</summary>
        public IList<ColorModel> Colors { get; set; }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public enum DashboardTreemapLayoutAlgorithm { SliceAndDice, Squarified, Striped }
    public enum DashboardTreemapLayoutDirection { TopLeftToBottomRight, TopRightToBottomLeft, BottomLeftToTopRight, BottomRightToTopLeft }
    public partial class TreemapDashboardItemViewModel {
        public TreemapDashboardItemViewModel() { ValueDataMembers = new List<string>(); }
        public DashboardTreemapLayoutAlgorithm LayoutAlgorithm { get; set; }
        public DashboardTreemapLayoutDirection LayoutDirection { get; set; }
        /// <summary>The measures that size the tiles.</summary>
        public IList<string> ValueDataMembers { get; private set; }
    }
}

namespace DevExpress.DashboardCommon {
    public abstract partial class DashboardTreemapNodeGenerator {
        /// <summary>
        /// The tiles of the data: a node per point of the first axis, holding its child points, sized by the value measure; with no
        /// dimension, one tile per measure.
        /// </summary>
        public IList<DashboardTreemapNode> Generate() {
            var result = new List<DashboardTreemapNode>();
            DataAxis axis = Data == null ? null : Data.GetAxis("Default") ?? Data.Axes.Values.FirstOrDefault();
            if(axis == null || axis.RootPoint.ChildItems.Count == 0) {
                if(Data != null)
                    foreach(MeasureDescriptor measure in Data.GetMeasures()) {
                        MeasureValue value = Data.GetValue(measure);
                        result.Add(CreateNode(measure, measure.Name, value, null, measure.Name + ": " + value.DisplayText));
                    }
                return result;
            }
            foreach(AxisPoint point in axis.RootPoint.ChildItems) result.Add(CreatePointNode(point));
            return result;
        }
        DashboardTreemapNode CreatePointNode(AxisPoint point) {
            var children = point.ChildItems.Select(CreatePointNode).ToList();
            MeasureValue value = Data.GetSlice(point).GetValue(ValueDescriptor);
            return CreateNode(point, value.Value, children, point.DisplayText, point.DisplayText + ": " + value.DisplayText);
        }
        /// <summary>The nodes (at any depth) that stand for the axis point.</summary>
        public static IEnumerable<DashboardTreemapNode> GetDashboardTreemapNode(IEnumerable<DashboardTreemapNode> nodes, AxisPoint point) {
            foreach(DashboardTreemapNode node in nodes ?? Enumerable.Empty<DashboardTreemapNode>()) {
                if(node.AxisPoint == point) yield return node;
                foreach(DashboardTreemapNode child in GetDashboardTreemapNode(node.Children, point)) yield return child;
            }
        }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public enum NumericFormatType { General, Number, Currency, Scientific, Percent }
    public enum DataItemNumericUnit { Auto, Ones, Thousands, Millions, Billions }
    /// <summary>How numbers are shown: kind, precision, unit (thousands ...), group separator, sign and currency culture.</summary>
    public partial class NumericFormatViewModel {
        public NumericFormatViewModel() { FormatType = NumericFormatType.General; Precision = 2; }
        public NumericFormatViewModel(NumericFormatType formatType, int precision, DataItemNumericUnit unit, bool includeGroupSeparator, bool forcePlusSign, int significantDigits, string currencyCulture) {
            FormatType = formatType; Precision = precision; Unit = unit; IncludeGroupSeparator = includeGroupSeparator; ForcePlusSign = forcePlusSign;
            SignificantDigits = significantDigits; CurrencyCulture = currencyCulture;
        }
        public NumericFormatType FormatType { get; set; }
        public int Precision { get; set; }
        public DataItemNumericUnit Unit { get; set; }
        public bool IncludeGroupSeparator { get; set; }
        public bool ForcePlusSign { get; set; }
        public int SignificantDigits { get; set; }
        public string CurrencyCulture { get; set; }
        /// <summary>The value's text in this format (Auto unit shows the value as it is).</summary>
        public string Format(decimal value) {
            var culture = System.Globalization.CultureInfo.CurrentCulture;
            string suffix = string.Empty;
            switch(Unit) {
                case DataItemNumericUnit.Thousands: value /= 1000m; suffix = "K"; break;
                case DataItemNumericUnit.Millions: value /= 1000000m; suffix = "M"; break;
                case DataItemNumericUnit.Billions: value /= 1000000000m; suffix = "B"; break;
            }
            string text;
            switch(FormatType) {
                case NumericFormatType.Currency:
                    var currency = string.IsNullOrEmpty(CurrencyCulture) ? culture : System.Globalization.CultureInfo.GetCultureInfo(CurrencyCulture);
                    text = value.ToString("C" + Precision, currency); break;
                case NumericFormatType.Scientific: text = value.ToString("E" + Precision, culture); break;
                case NumericFormatType.Percent: text = value.ToString("P" + Precision, culture); break;
                case NumericFormatType.Number: text = value.ToString((IncludeGroupSeparator ? "N" : "F") + Precision, culture); break;
                default: text = value.ToString(culture); break;
            }
            return (ForcePlusSign && value > 0 ? "+" : string.Empty) + text + suffix;
        }
    }
    public partial class ValueFormatViewModel {
        public ValueFormatViewModel() { }
        public ValueFormatViewModel(NumericFormatViewModel numericFormat) { NumericFormat = numericFormat; }
        public NumericFormatViewModel NumericFormat { get; set; }
    }
    public partial class RangeFilterArgumentViewModel {
        public ChartArgumentType Type { get; set; }
        public ValueFormatViewModel AxisXLabelFormat { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    /// <summary>What a gauge shows: its value and target on a range, its labels and the delta indicator.</summary>
    public partial class GaugeModel {
        public GaugeModel() { Range = new GaugeRangeModel(); SeriesLabel = new string[0]; ValueLabel = new string[0]; }
        public float Value { get; set; }
        public float? Target { get; set; }
        public GaugeRangeModel Range { get; set; }
        /// <summary>The gauge's caption and sub-caption.</summary>
        public string[] SeriesLabel { get; set; }
        public string[] ValueLabel { get; set; }
        public IndicatorType DeltaIndicatorType { get; set; }
    }
    public partial class GaugeRangeModel {
        public double MinRangeValue { get; set; }
        public double MaxRangeValue { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Native {
    public partial class NumericFormatter {
        /// <summary>The .NET number pattern this formatter uses (e.g. "N2").</summary>
        public string GetFormatPattern(double value) { return "N" + decimals; }
    }
}
