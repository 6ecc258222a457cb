// Stand-in for the web-controls library's card view (control, columns, settings, event arguments, render, toolbar and export helpers) and the grid-base members both grids share, written from fragment 053's callers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Text;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Web.Data;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>What both grids (grid view, card view) share: event keys, the data proxy, the render and column helpers, appearance.</summary>
    public partial class ASPxGridBase {
        protected internal static readonly object EventCustomColumnDisplayText = new object();
        protected internal static readonly object EventCustomUnboundColumnData = new object();
        protected internal static readonly object EventBeforeHeaderFilterFillItems = new object();
        protected internal static readonly object EventHeaderFilterFillItems = new object();
        protected internal static readonly object EventCommandButtonInitialize = new object();
        protected internal static readonly object EventCustomButtonInitialize = new object();
        protected internal static readonly object EventCellEditorInitialize = new object();
        protected internal static readonly object EventBeforeColumnSortingGrouping = new object();
        protected internal static readonly object EventCustomColumnSort = new object();
        protected internal static readonly object EventSummaryDisplayText = new object();
        protected internal static readonly object EventToolbarItemClick = new object();
        static readonly object EventBatchUpdate = new object();
        static readonly object EventFilterControlColumnsCreated = new object();
        static readonly object EventFilterControlCriteriaValueEditorCreate = new object();
        static readonly object EventFilterControlCriteriaValueEditorInitialize = new object();
        static readonly object EventFilterControlCustomValueDisplayText = new object();
        static readonly object EventFilterControlOperationVisibility = new object();
        static readonly object EventFilterControlParseValue = new object();
        static readonly object EventCustomFilterExpressionDisplayText = new object();

        GridRenderHelper renderHelper;
        GridViewLoadingPanelSettings settingsLoadingPanel;
        Paddings paddings;
        EditorImages imagesEditors;
        FilterControlImages imagesFilterControl;
        PagerStyles stylesPager;
        MenuStyles stylesToolbar;
        EditorStyles stylesEditors;
        FilterControlStyles stylesFilterControl;
        GridFormatConditionCollection formatConditions;
        Control dummyNamingContainer;

        /// <summary>The helper that builds the grid's markup; the derived grid makes it.</summary>
        protected internal GridRenderHelper RenderHelper { get { return renderHelper ?? (renderHelper = CreateRenderHelper()); } }
        protected virtual GridRenderHelper CreateRenderHelper() { return new GridRenderHelper(this); }
        /// <summary>The grid's columns as the column helper walks them; the derived grid gives its own collection.</summary>
        protected internal virtual IEnumerable<WebColumnBase> GetColumnsInternal() { return Enumerable.Empty<WebColumnBase>(); }
        public GridViewLoadingPanelSettings SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new GridViewLoadingPanelSettings(this)); } }
        public GridFormatConditionCollection FormatConditions { get { return formatConditions ?? (formatConditions = new GridFormatConditionCollection(this)); } }
        /// <summary>
        /// Assigning DataSource in this stub reads the source's rows into the data proxy at once
        /// and relays out the grid. The real grid follows the ASP.NET data-bound control pattern
        /// instead, where the rows are read only when DataBind is called.
        /// </summary>
        object dataSource;
        /// <summary>The bound rows: the data proxy takes the source's items (a list source's list, a data table's rows).</summary>
        public object DataSource { get { return dataSource; } set { dataSource = value; DataBindNoControls(); LayoutChanged(); } }
        public string KeyFieldName { get { return GetStringProperty("KeyFieldName", string.Empty); } set { SetStringProperty("KeyFieldName", string.Empty, value); DataProxy.KeyFieldName = value; } }

        public bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
        public DefaultBoolean RightToLeft { get { return (DefaultBoolean)GetObjectProperty("RightToLeft", DefaultBoolean.Default); } set { SetObjectProperty("RightToLeft", DefaultBoolean.Default, value); } }
        public bool KeyboardSupport { get { return GetBoolProperty("KeyboardSupport", false); } set { SetBoolProperty("KeyboardSupport", false, value); } }
        public bool EnablePagingCallbackAnimation { get { return GetBoolProperty("EnablePagingCallbackAnimation", false); } set { SetBoolProperty("EnablePagingCallbackAnimation", false, value); } }
        public int ScrollToVisibleIndexOnClient { get { return GetIntProperty("ScrollToVisibleIndexOnClient", -1); } set { SetIntProperty("ScrollToVisibleIndexOnClient", -1, value); } }
        public ImagesBase ParentImages { get; set; }
        public StylesBase ParentStyles { get; set; }
        public Paddings Paddings { get { return paddings ?? (paddings = new Paddings()); } }
        public EditorImages ImagesEditors { get { return imagesEditors ?? (imagesEditors = new EditorImages()); } }
        public FilterControlImages ImagesFilterControl { get { return imagesFilterControl ?? (imagesFilterControl = new FilterControlImages()); } }
        public PagerStyles StylesPager { get { return stylesPager ?? (stylesPager = new PagerStyles(this)); } }
        public MenuStyles StylesToolbar { get { return stylesToolbar ?? (stylesToolbar = new MenuStyles(this)); } }
        public EditorStyles StylesEditors { get { return stylesEditors ?? (stylesEditors = new EditorStyles(this)); } }
        public FilterControlStyles StylesFilterControl { get { return stylesFilterControl ?? (stylesFilterControl = new FilterControlStyles(this)); } }
        /// <summary>The filter builder popup shows only after a client request; the plain host never opens it.</summary>
        public bool IsFilterControlVisible { get { return GetBoolProperty("IsFilterControlVisible", false); } }
        /// <summary>The command-layout item's alignment in new cards and edit forms.</summary>
        protected internal virtual FormLayoutHorizontalAlign CommandLayoutItemDefaultHorizontalAlign { get { return FormLayoutHorizontalAlign.Right; } }

        public event ASPxDataBatchUpdateEventHandler BatchUpdate { add { Events.AddHandler(EventBatchUpdate, value); } remove { Events.RemoveHandler(EventBatchUpdate, value); } }
        public event FilterControlColumnsCreatedEventHandler FilterControlColumnsCreated { add { Events.AddHandler(EventFilterControlColumnsCreated, value); } remove { Events.RemoveHandler(EventFilterControlColumnsCreated, value); } }
        public event FilterControlCriteriaValueEditorCreateEventHandler FilterControlCriteriaValueEditorCreate { add { Events.AddHandler(EventFilterControlCriteriaValueEditorCreate, value); } remove { Events.RemoveHandler(EventFilterControlCriteriaValueEditorCreate, value); } }
        public event FilterControlCriteriaValueEditorInitializeEventHandler FilterControlCriteriaValueEditorInitialize { add { Events.AddHandler(EventFilterControlCriteriaValueEditorInitialize, value); } remove { Events.RemoveHandler(EventFilterControlCriteriaValueEditorInitialize, value); } }
        public event FilterControlCustomValueDisplayTextEventHandler FilterControlCustomValueDisplayText { add { Events.AddHandler(EventFilterControlCustomValueDisplayText, value); } remove { Events.RemoveHandler(EventFilterControlCustomValueDisplayText, value); } }
        public event FilterControlOperationVisibilityEventHandler FilterControlOperationVisibility { add { Events.AddHandler(EventFilterControlOperationVisibility, value); } remove { Events.RemoveHandler(EventFilterControlOperationVisibility, value); } }
        public event FilterControlParseValueEventHandler FilterControlParseValue { add { Events.AddHandler(EventFilterControlParseValue, value); } remove { Events.RemoveHandler(EventFilterControlParseValue, value); } }
        public event CustomFilterExpressionDisplayTextEventHandler CustomFilterExpressionDisplayText { add { Events.AddHandler(EventCustomFilterExpressionDisplayText, value); } remove { Events.RemoveHandler(EventCustomFilterExpressionDisplayText, value); } }

        /// <summary>Asks the page for the script resource when the condition holds.</summary>
        public void RegisterIncludeScript(Type type, string resourceName, bool condition) { if(condition) RegisterIncludeScript(type, resourceName); }
        /// <summary>Scripts run only outside the designer.</summary>
        protected bool IsScriptEnabled() { return !DesignMode; }
        protected override bool HasFunctionalityScripts() { return IsScriptEnabled(); }
        /// <summary>Reads the data source's rows again, then binds the children.</summary>
        public override void DataBind() { DataBindNoControls(); base.DataBind(); }
        /// <summary>Reads the data source's rows without building the control tree.</summary>
        protected void DataBindNoControls() {
            List<object> rows = new List<object>();
            IEnumerable source = dataSource is IListSource ? ((IListSource)dataSource).GetList() : dataSource as IEnumerable;
            if(source != null && !(source is string)) foreach(object row in source) rows.Add(row);
            DataProxy.Rows = rows;
            DataProxy.KeyFieldName = KeyFieldName;
        }
        /// <summary>A hidden container the grid keeps its editors' templates in (so their client objects exist before any row is edited).</summary>
        protected Control DummyNamingContainer {
            get {
                if(dummyNamingContainer == null) dummyNamingContainer = new TemplatesContainer(true) { ID = "DXDummyNC" };
                if(dummyNamingContainer.Parent != this) {
                    dummyNamingContainer.Controls.Clear();
                    Controls.Add(dummyNamingContainer);
                }
                return dummyNamingContainer;
            }
        }
        /// <summary>Set once the control tree is built.</summary>
        protected bool GridHierarchyCreated { get; set; }
        /// <summary>The new row of a batch edit starts with its columns' default values (none in the plain host).</summary>
        protected void InitBatchEditNewRowValues() { DataProxy.NewRowValues.Clear(); }
        /// <summary>The client object's script as a callback returns it.</summary>
        protected string GetCallbackClientObjectScript() { return "<script type=\"text/javascript\">" + GetStartupScript() + "</script>"; }
        /// <summary>The script the grid runs after its client object is made, wrapped in a script tag.</summary>
        protected string GetPostponedScriptHtml() {
            string script = GetPostponedStartupScriptCore();
            return string.IsNullOrEmpty(script) ? string.Empty : "<script type=\"text/javascript\">" + script + "</script>";
        }
        protected virtual string GetPostponedStartupScriptCore() { return string.Empty; }
    }

    /// <summary>The style of a grid element given by its css class.</summary>
    public class GridViewStyleBase : AppearanceStyle { }

    /// <summary>The summary panel of a card view: a div whose items show the card view's total summaries.</summary>
    public partial class GridHtmlSummaryPanel : ASPxInternalWebControl {
        public GridHtmlSummaryPanel(GridRenderHelper renderHelper) { RenderHelper = renderHelper; }
        public GridRenderHelper RenderHelper { get; private set; }
        public ASPxGridBase Grid { get { return RenderHelper.Grid; } }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void CreateControlHierarchy() {
            // The stub's GetTotalSummaryTexts always returns an empty list, so this loop adds no
            // items and the summary panel renders empty. The real card view lists its total
            // summary items in this panel.
            foreach(string text in RenderHelper.GetTotalSummaryTexts()) {
                WebControl item = new WebControl(HtmlTextWriterTag.Span);
                item.Controls.Add(new LiteralControl(Grid.HtmlEncode(text)));
                Controls.Add(item);
            }
        }
        protected override void PrepareControlHierarchy() {
            if(PanelStyle != null && !string.IsNullOrEmpty(PanelStyle.CssClass)) RenderUtils.AppendDefaultDXClassName(this, PanelStyle.CssClass);
            AppearanceStyle itemStyle = ItemStyle;
            if(itemStyle == null || string.IsNullOrEmpty(itemStyle.CssClass)) return;
            foreach(Control control in Controls) {
                WebControl item = control as WebControl;
                if(item != null) RenderUtils.AppendDefaultDXClassName(item, itemStyle.CssClass);
            }
        }
    }
    public partial class ASPxWebControlBase {
        /// <summary>Builds the control's children now (a callback renders a container outside the page's life cycle).</summary>
        public new void EnsureChildControls() { base.EnsureChildControls(); }
    }
    public partial class GridRenderHelper {
        /// <summary>The total summaries' texts (none: the stand-in grids keep no summary items).</summary>
        public virtual System.Collections.Generic.IList<string> GetTotalSummaryTexts() { return new string[0]; }
    }

    /// <summary>The format conditions of a grid (the plain host applies none).</summary>
    public class GridFormatConditionCollection : Collection {
        public GridFormatConditionCollection(IWebControlObject owner) : base(owner) { }
    }

    /// <summary>A grid that shows each record as a card.</summary>
    public partial class ASPxCardView {
        static readonly object EventCardLayoutCreated = new object();
        CardViewColumnCollection columns;
        ASPxGridBehaviorSettings settingsBehavior;
        ASPxGridEditingSettings settingsEditing;
        ASPxGridCommandButtonSettings settingsCommandButton;
        GridFormLayoutProperties editFormLayoutProperties;
        CardViewFormLayoutProperties cardLayoutProperties;
        ASPxGridPagerSettings settingsPager;
        ASPxGridDataSecuritySettings settingsDataSecurity;
        GridToolbarCollection toolbars;
        GridExportHelper exportHelper;
        GridBatchEditHelper batchEditHelper;
        ASPxCardViewAdaptivitySettings settingsAdaptivity;
        ASPxCardViewFilterControlSettings settingsFilterControl;
        CardViewTemplates templates;
        CardViewImages images;
        CardViewStyles styles;
        CardViewPopupControlStyles stylesPopup;

        public CardViewClientSideEvents ClientSideEvents { get { return (CardViewClientSideEvents)ClientSideEventsInternal; } }
        protected override ClientSideEventsBase CreateClientSideEvents() { return new CardViewClientSideEvents(this); }
        public CardViewColumnCollection Columns { get { return columns ?? (columns = (CardViewColumnCollection)CreateColumnCollection()); } }
        protected internal override IEnumerable<WebColumnBase> GetColumnsInternal() { return Columns.Cast<WebColumnBase>(); }
        protected internal GridToolbarCollection ToolbarsInternal { get { return toolbars ?? (toolbars = CreateToolbars()); } }
        /// <summary>The layout of the edit form; its column items find their columns in this card view.</summary>
        public GridFormLayoutProperties EditFormLayoutProperties { get { return editFormLayoutProperties ?? (editFormLayoutProperties = OwnedLayout(CreateEditFormLayoutProperties())); } }
        /// <summary>The layout of a card; its column items find their columns in this card view.</summary>
        public CardViewFormLayoutProperties CardLayoutProperties { get { return cardLayoutProperties ?? (cardLayoutProperties = OwnedLayout(CreateCardLayoutProperties())); } }
        T OwnedLayout<T>(T layout) where T : FormLayoutProperties {
            if(layout != null && layout.DataOwner == null) layout.DataOwner = this;
            return layout;
        }
        public new ASPxCardViewSettings Settings { get { return (ASPxCardViewSettings)base.Settings; } }
        public ASPxCardViewBehaviorSettings SettingsBehavior { get { return (ASPxCardViewBehaviorSettings)(settingsBehavior ?? (settingsBehavior = CreateBehaviorSettings())); } }
        public ASPxCardViewPagerSettings SettingsPager { get { return (ASPxCardViewPagerSettings)(settingsPager ?? (settingsPager = CreateSettingsPager())); } }
        public ASPxCardViewEditingSettings SettingsEditing { get { return (ASPxCardViewEditingSettings)(settingsEditing ?? (settingsEditing = CreateSettingsEditing())); } }
        public ASPxCardViewCommandButtonSettings SettingsCommandButton { get { return (ASPxCardViewCommandButtonSettings)(settingsCommandButton ?? (settingsCommandButton = CreateCommandButtonSettings())); } }
        public new ASPxCardViewPopupControlSettings SettingsPopup { get { return (ASPxCardViewPopupControlSettings)base.SettingsPopup; } }
        public new ASPxCardViewTextSettings SettingsText { get { return (ASPxCardViewTextSettings)base.SettingsText; } }
        protected override ASPxGridSettings CreateGridSettings() { return new ASPxCardViewSettings(this); }
        protected override ASPxGridPopupControlSettings CreatePopupSettings() { return new ASPxCardViewPopupControlSettings(this); }
        protected override ASPxGridTextSettings CreateSettingsText() { return new ASPxCardViewTextSettings(this); }
        protected override GridToolbarHelper CreateToolbarHelper() { return new CardViewToolbarHelper(this); }
        public ASPxCardViewDataSecuritySettings SettingsDataSecurity { get { return (ASPxCardViewDataSecuritySettings)(settingsDataSecurity ?? (settingsDataSecurity = CreateDataSecuritySettings())); } }
        public ASPxCardViewAdaptivitySettings SettingsAdaptivity { get { return settingsAdaptivity ?? (settingsAdaptivity = new ASPxCardViewAdaptivitySettings(this)); } }
        public ASPxCardViewFilterControlSettings SettingsFilterControl { get { return settingsFilterControl ?? (settingsFilterControl = new ASPxCardViewFilterControlSettings(this)); } }
        public CardViewTemplates Templates { get { return templates ?? (templates = new CardViewTemplates(this)); } }
        public CardViewImages Images { get { return images ?? (images = new CardViewImages(this)); } }
        public CardViewStyles Styles { get { return styles ?? (styles = new CardViewStyles(this)); } }
        public CardViewPopupControlStyles StylesPopup { get { return stylesPopup ?? (stylesPopup = new CardViewPopupControlStyles(this)); } }
        protected internal GridExportHelper ExportHelper { get { return exportHelper ?? (exportHelper = CreateExportHelper()); } }
        protected internal GridBatchEditHelper BatchEditHelper { get { return batchEditHelper ?? (batchEditHelper = CreateBatchEditHelper()); } }

        public event ASPxCardViewCardLayoutCreatedEventHandler CardLayoutCreated { add { Events.AddHandler(EventCardLayoutCreated, value); } remove { Events.RemoveHandler(EventCardLayoutCreated, value); } }

        /// <summary>A card layout made from the visible columns in their order, with a command item when the card has command buttons.</summary>
        public FormLayoutProperties GenerateDefaultLayout(bool useUniqueColumnNames) {
            FormLayoutProperties layout = CreateDefaultLayoutProperties();
            GridUniqueColumnInfo info = useUniqueColumnNames ? new GridUniqueColumnInfo(Columns.Cast<WebColumnBase>()) : null;
            CardViewCommandLayoutItem commandItem = CreateDefaultCommandLayoutItem();
            foreach(CardViewColumn column in Columns.Cast<CardViewColumn>().Where(c => c.Visible).OrderBy(c => c.VisibleIndex < 0 ? int.MaxValue : c.VisibleIndex))
                layout.Items.Add(CreateDefaultLayoutItem(column, info));
            if(commandItem != null && commandItem.HasVisibleButtons) layout.Items.Add(commandItem);
            return layout;
        }
        protected override string GetPostponedStartupScriptCore() { return GetPostponedStartupScript(); }
        /// <summary>Calls the handlers stored under the key with this card view and the arguments.</summary>
        protected void RaiseEvent(object key, EventArgs e) {
            Delegate handler = Events[key];
            if(handler != null) handler.DynamicInvoke(this, e);
        }
    }

    /// <summary>The templates a card view renders in place of its generated card, header, footer and edit form.</summary>
    public class CardViewTemplates : PropertiesBase {
        public CardViewTemplates(IPropertiesOwner owner) : base(owner) { }
        public ITemplate Card { get; set; }
        public ITemplate CardHeader { get; set; }
        public ITemplate CardFooter { get; set; }
        public ITemplate EditForm { get; set; }
        public ITemplate HeaderPanel { get; set; }
        public ITemplate Header { get; set; }
        public ITemplate DataItem { get; set; }
        public ITemplate EditItem { get; set; }
    }

    public partial class CardViewImages : ImagesBase {
        public CardViewImages(ISkinOwner owner) : base(owner) { }
    }
    public partial class CardViewStyles {
        /// <summary>The css class of the wrapper around the empty-data text of a flow layout.</summary>
        public string FlowLayoutEmptyCardWrapperClassName { get { return "dxcvFLECW"; } }
        /// <summary>The css class of the container of a card's editing error.</summary>
        public string ErrorCardErrorContainerClassName { get { return "dxcvEditingErrorContainer"; } }
    }
    public partial class CardViewStyleBase : AppearanceStyle { }
    public partial class CardViewExportAppearance : GridExportAppearanceBase { }

    /// <summary>A column of a card view: one field shown on each card.</summary>
    public partial class CardViewColumn : IWebGridDataColumn {
        Func<GridDataColumnAdapter, GridDataColumnSettings> settingsFactory;
        GridDataColumnSettings settings;
        GridDataColumnHeaderFilterSettings settingsHeaderFilter;
        GridDataColumnAdapter columnAdapter;
        CardViewStyleBase batchEditModifiedCellStyle;
        CardViewExportAppearance exportCellStyle;
        public CardViewColumn(string fieldName) : this(fieldName, string.Empty) { }
        public CardViewColumn(string fieldName, string caption) { FieldName = fieldName; Caption = caption; }
        protected internal GridDataColumnAdapter ColumnAdapter { get { return columnAdapter ?? (columnAdapter = new GridDataColumnAdapter(this)); } }
        public GridDataColumnSettings Settings { get { return settings ?? (settings = (settingsFactory ?? (settingsFactory = CreateSettings() ?? (a => new CardViewDataColumnSettings(a))))(ColumnAdapter)); } }
        public GridDataColumnHeaderFilterSettings SettingsHeaderFilter {
            get {
                if(settingsHeaderFilter == null) {
                    Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings> factory = CreateSettingsHeaderFilter();
                    settingsHeaderFilter = factory != null ? factory(ColumnAdapter) : new CardViewDataColumnHeaderFilterSettings(ColumnAdapter);
                }
                return settingsHeaderFilter;
            }
        }
        public CardViewStyleBase BatchEditModifiedCellStyle { get { return batchEditModifiedCellStyle ?? (batchEditModifiedCellStyle = new CardViewStyleBase()); } }
        public CardViewExportAppearance ExportCellStyle { get { return exportCellStyle ?? (exportCellStyle = new CardViewExportAppearance()); } }
        /// <summary>Whether the filter builder lists this column: its settings say so, else yes.</summary>
        public bool ShowInFilterControl { get { return Settings.ShowInFilterControl != DefaultBoolean.False; } }
        public string FieldName { get { return GetStringProperty("FieldName", string.Empty); } set { SetStringProperty("FieldName", string.Empty, value); OnColumnChanged(); } }
        public UnboundColumnType UnboundType { get { return GetEnumProperty("UnboundType", UnboundColumnType.Bound); } set { SetEnumProperty("UnboundType", UnboundColumnType.Bound, value); } }
        public string UnboundExpression { get { return GetStringProperty("UnboundExpression", string.Empty); } set { SetStringProperty("UnboundExpression", string.Empty, value); } }
        public int SortIndex { get { return GetIntProperty("SortIndex", -1); } set { SetIntProperty("SortIndex", -1, value); } }
        public ColumnSortOrder SortOrder { get { return GetEnumProperty("SortOrder", ColumnSortOrder.None); } set { SetEnumProperty("SortOrder", ColumnSortOrder.None, value); } }
        public bool ReadOnly { get { return GetBoolProperty("ReadOnly", false); } set { SetBoolProperty("ReadOnly", false, value); } }
        /// <summary>Whether the column sits on a designer's surface.</summary>
        protected internal bool IsDesignMode() { return ((IWebControlObject)this).IsDesignMode(); }
        GridExportAppearanceBase IWebGridColumn.ExportCellStyle { get { return ExportCellStyle; } }
        IDataColumnAdapter IWebGridDataColumnBase.BaseAdapter { get { return new CardColumnFilterAdapter(this); } }
        GridDataColumnAdapter IWebGridDataColumn.Adapter { get { return ColumnAdapter; } }
        /// <summary>The column's filter as the header filter reads it: no filter expression of its own; a header filter while the column shows.</summary>
        sealed class CardColumnFilterAdapter : IDataColumnAdapter {
            readonly CardViewColumn column;
            public CardColumnFilterAdapter(CardViewColumn column) { this.column = column; }
            /// <summary>
            /// A card column never reports a filter of its own in this stub, so IsFiltered is
            /// always false for it. The real column reports the filter applied to it.
            /// </summary>
            public string FilterExpression { get { return string.Empty; } }
            public bool HasHeaderFilter { get { return column.Visible; } }
            public GridDataColumnHeaderFilterSettings SettingsHeaderFilter { get { return column.SettingsHeaderFilter; } }
            public bool ShowHeaderFilterListBoxSearchUI { get { return column.ColumnAdapter.ShowHeaderFilterListBoxSearchUI; } }
        }
    }

    public partial class GridDataColumnAdapter {
        /// <summary>Whether the column's header sorts: a data column with a field, in a grid that is not on a designer.</summary>
        public bool AllowSort { get { IWebGridDataColumnBase column = Column as IWebGridDataColumnBase; return column != null && !string.IsNullOrEmpty(column.FieldName); } }
        /// <summary>Whether the header shows a filter button: the column has a header filter.</summary>
        public bool HasFilterButton { get { return ((IDataColumnAdapter)this).HasHeaderFilter; } }
        /// <summary>Whether a filter of the column is in force.</summary>
        public bool IsFiltered { get { return !string.IsNullOrEmpty(((IDataColumnAdapter)this).FilterExpression); } }
        /// <summary>True when the column's header filter picks a date range (picker or calendar).</summary>
        public bool IsDateRangeHeaderFilterMode {
            get {
                CardViewColumn cardColumn = Column as CardViewColumn;
                GridViewDataColumn gridColumn = Column as GridViewDataColumn;
                GridDataColumnHeaderFilterSettings settings = cardColumn != null ? cardColumn.SettingsHeaderFilter : gridColumn != null ? gridColumn.SettingsHeaderFilter : null;
                return settings != null && (settings.Mode == GridHeaderFilterMode.DateRangePicker || settings.Mode == GridHeaderFilterMode.DateRangeCalendar);
            }
        }
    }

    public partial class CardViewColumnCollection {
        public CardViewColumnCollection(IWebControlObject owner) : base(owner) { }
        /// <summary>The grid that owns the collection.</summary>
        public ASPxCardView Grid { get { return Owner as ASPxCardView; } }
        public ASPxCardView CardView { get { return Grid; } }
        protected override Type GetKnownType() { return typeof(CardViewColumn); }
    }

    public partial class ASPxCardViewSettings {
        public ASPxCardViewSettings(ASPxCardView grid) : base(grid) { }
        public Layout LayoutMode { get { return GetEnumProperty("LayoutMode", Layout.Table); } set { SetEnumProperty("LayoutMode", Layout.Table, value); Changed(); } }
        public bool EnableFilterControlPopupMenuScrolling { get { return GetBoolProperty("EnableFilterControlPopupMenuScrolling", false); } set { SetBoolProperty("EnableFilterControlPopupMenuScrolling", false, value); } }
        public ScrollBarMode HorizontalScrollBarMode { get { return GetEnumProperty("HorizontalScrollBarMode", ScrollBarMode.Hidden); } set { SetEnumProperty("HorizontalScrollBarMode", ScrollBarMode.Hidden, value); } }
        public ScrollBarMode VerticalScrollBarMode { get { return GetEnumProperty("VerticalScrollBarMode", ScrollBarMode.Hidden); } set { SetEnumProperty("VerticalScrollBarMode", ScrollBarMode.Hidden, value); } }
        public GridViewVerticalScrollBarStyle VerticalScrollBarStyle { get { return GetEnumProperty("VerticalScrollBarStyle", GridViewVerticalScrollBarStyle.Standard); } set { SetEnumProperty("VerticalScrollBarStyle", GridViewVerticalScrollBarStyle.Standard, value); } }
        public int VerticalScrollableHeight { get { return GetIntProperty("VerticalScrollableHeight", 200); } set { SetIntProperty("VerticalScrollableHeight", 200, value); } }
        public GridViewStatusBarMode ShowFilterBar { get { return GetEnumProperty("ShowFilterBar", GridViewStatusBarMode.Hidden); } set { SetEnumProperty("ShowFilterBar", GridViewStatusBarMode.Hidden, value); Changed(); } }
        public bool ShowHeaderPanel { get { return GetBoolProperty("ShowHeaderPanel", false); } set { SetBoolProperty("ShowHeaderPanel", false, value); Changed(); } }
        public bool ShowSummaryPanel { get { return GetBoolProperty("ShowSummaryPanel", false); } set { SetBoolProperty("ShowSummaryPanel", false, value); Changed(); } }
        public bool ShowCardHeader { get { return GetBoolProperty("ShowCardHeader", false); } set { SetBoolProperty("ShowCardHeader", false, value); Changed(); } }
        public bool ShowCardFooter { get { return GetBoolProperty("ShowCardFooter", false); } set { SetBoolProperty("ShowCardFooter", false, value); Changed(); } }
    }

    public partial class ASPxCardViewBehaviorSettings {
        public ASPxCardViewBehaviorSettings(ASPxCardView grid) : base(grid) { }
        public bool AllowEllipsisInText { get { return GetBoolProperty("AllowEllipsisInText", false); } set { SetBoolProperty("AllowEllipsisInText", false, value); } }
        public bool EnableCustomizationWindow { get { return GetBoolProperty("EnableCustomizationWindow", false); } set { SetBoolProperty("EnableCustomizationWindow", false, value); } }
        public bool AllowSelectSingleCardOnly { get { return GetBoolProperty("AllowSelectSingleCardOnly", false); } set { SetBoolProperty("AllowSelectSingleCardOnly", false, value); } }
    }
    public partial class ASPxCardViewEditingSettings {
        GridBatchEditSettings batchEditSettings;
        public ASPxCardViewEditingSettings(ASPxCardView grid) : base(grid) { Grid = grid; }
        protected ASPxCardView Grid { get; private set; }
        public GridBatchEditSettings BatchEditSettings { get { return batchEditSettings ?? (batchEditSettings = new GridBatchEditSettings(Owner)); } }
        public bool DisplayEditingRow { get { return GetBoolProperty("DisplayEditingRow", false); } set { SetBoolProperty("DisplayEditingRow", false, value); } }
        public bool UseFormLayout { get { return GetBoolProperty("UseFormLayout", true); } set { SetBoolProperty("UseFormLayout", true, value); } }
    }
    public partial class GridBatchEditSettings {
        public bool HighlightDeletedItems { get { return GetBoolProperty("HighlightDeletedItems", true); } set { SetBoolProperty("HighlightDeletedItems", true, value); } }
    }

    /// <summary>The texts of a card view; the grid-view-only texts (context menu, customization window, filter bar) are kept for markup.</summary>
    public partial class ASPxCardViewTextSettings {
        public ASPxCardViewTextSettings(ASPxCardView grid) : base(grid) { }
        string Text(string name, string defaultText) { return GetStringProperty(name, defaultText); }
        void SetText(string name, string defaultText, string value) { SetStringProperty(name, defaultText, value); }
        public string ContextMenuClearFilter { get { return Text("ContextMenuClearFilter", "Clear Filter"); } set { SetText("ContextMenuClearFilter", "Clear Filter", value); } }
        public string ContextMenuClearGrouping { get { return Text("ContextMenuClearGrouping", "Clear Grouping"); } set { SetText("ContextMenuClearGrouping", "Clear Grouping", value); } }
        public string ContextMenuClearSorting { get { return Text("ContextMenuClearSorting", "Clear Sorting"); } set { SetText("ContextMenuClearSorting", "Clear Sorting", value); } }
        public string ContextMenuCollapseDetailRow { get { return Text("ContextMenuCollapseDetailRow", "Collapse Detail"); } set { SetText("ContextMenuCollapseDetailRow", "Collapse Detail", value); } }
        public string ContextMenuCollapseRow { get { return Text("ContextMenuCollapseRow", "Collapse"); } set { SetText("ContextMenuCollapseRow", "Collapse", value); } }
        public string ContextMenuDeleteRow { get { return Text("ContextMenuDeleteRow", "Delete"); } set { SetText("ContextMenuDeleteRow", "Delete", value); } }
        public string ContextMenuEditRow { get { return Text("ContextMenuEditRow", "Edit"); } set { SetText("ContextMenuEditRow", "Edit", value); } }
        public string ContextMenuExpandDetailRow { get { return Text("ContextMenuExpandDetailRow", "Expand Detail"); } set { SetText("ContextMenuExpandDetailRow", "Expand Detail", value); } }
        public string ContextMenuExpandRow { get { return Text("ContextMenuExpandRow", "Expand"); } set { SetText("ContextMenuExpandRow", "Expand", value); } }
        public string ContextMenuFullCollapse { get { return Text("ContextMenuFullCollapse", "Collapse All"); } set { SetText("ContextMenuFullCollapse", "Collapse All", value); } }
        public string ContextMenuFullExpand { get { return Text("ContextMenuFullExpand", "Expand All"); } set { SetText("ContextMenuFullExpand", "Expand All", value); } }
        public string ContextMenuGroupByColumn { get { return Text("ContextMenuGroupByColumn", "Group By This Column"); } set { SetText("ContextMenuGroupByColumn", "Group By This Column", value); } }
        public string ContextMenuGroupSummary { get { return Text("ContextMenuGroupSummary", "Group Summary"); } set { SetText("ContextMenuGroupSummary", "Group Summary", value); } }
        public string ContextMenuHideColumn { get { return Text("ContextMenuHideColumn", "Hide Column"); } set { SetText("ContextMenuHideColumn", "Hide Column", value); } }
        public string ContextMenuNewRow { get { return Text("ContextMenuNewRow", "New"); } set { SetText("ContextMenuNewRow", "New", value); } }
        public string ContextMenuRefresh { get { return Text("ContextMenuRefresh", "Refresh"); } set { SetText("ContextMenuRefresh", "Refresh", value); } }
        public string ContextMenuShowColumn { get { return Text("ContextMenuShowColumn", "Show Column"); } set { SetText("ContextMenuShowColumn", "Show Column", value); } }
        public string ContextMenuShowCustomizationWindow { get { return Text("ContextMenuShowCustomizationWindow", "Column Chooser"); } set { SetText("ContextMenuShowCustomizationWindow", "Column Chooser", value); } }
        public string ContextMenuShowFilterEditor { get { return Text("ContextMenuShowFilterEditor", "Filter Builder..."); } set { SetText("ContextMenuShowFilterEditor", "Filter Builder...", value); } }
        public string ContextMenuShowFilterRow { get { return Text("ContextMenuShowFilterRow", "Filter Row"); } set { SetText("ContextMenuShowFilterRow", "Filter Row", value); } }
        public string ContextMenuShowFilterRowMenu { get { return Text("ContextMenuShowFilterRowMenu", "Filter Row Menu"); } set { SetText("ContextMenuShowFilterRowMenu", "Filter Row Menu", value); } }
        public string ContextMenuShowFooter { get { return Text("ContextMenuShowFooter", "Footer"); } set { SetText("ContextMenuShowFooter", "Footer", value); } }
        public string ContextMenuShowGroupPanel { get { return Text("ContextMenuShowGroupPanel", "Group Panel"); } set { SetText("ContextMenuShowGroupPanel", "Group Panel", value); } }
        public string ContextMenuShowSearchPanel { get { return Text("ContextMenuShowSearchPanel", "Search Panel"); } set { SetText("ContextMenuShowSearchPanel", "Search Panel", value); } }
        public string ContextMenuSortAscending { get { return Text("ContextMenuSortAscending", "Sort Ascending"); } set { SetText("ContextMenuSortAscending", "Sort Ascending", value); } }
        public string ContextMenuSortDescending { get { return Text("ContextMenuSortDescending", "Sort Descending"); } set { SetText("ContextMenuSortDescending", "Sort Descending", value); } }
        public string ContextMenuSummaryAverage { get { return Text("ContextMenuSummaryAverage", "Average"); } set { SetText("ContextMenuSummaryAverage", "Average", value); } }
        public string ContextMenuSummaryCount { get { return Text("ContextMenuSummaryCount", "Count"); } set { SetText("ContextMenuSummaryCount", "Count", value); } }
        public string ContextMenuSummaryMax { get { return Text("ContextMenuSummaryMax", "Max"); } set { SetText("ContextMenuSummaryMax", "Max", value); } }
        public string ContextMenuSummaryMin { get { return Text("ContextMenuSummaryMin", "Min"); } set { SetText("ContextMenuSummaryMin", "Min", value); } }
        public string ContextMenuSummaryNone { get { return Text("ContextMenuSummaryNone", "None"); } set { SetText("ContextMenuSummaryNone", "None", value); } }
        public string ContextMenuSummarySum { get { return Text("ContextMenuSummarySum", "Sum"); } set { SetText("ContextMenuSummarySum", "Sum", value); } }
        public string ContextMenuUngroupColumn { get { return Text("ContextMenuUngroupColumn", "Ungroup"); } set { SetText("ContextMenuUngroupColumn", "Ungroup", value); } }
        public string CustomizationWindowCaption { get { return Text("CustomizationWindowCaption", "Customization"); } set { SetText("CustomizationWindowCaption", "Customization", value); } }
        public string CustomizationWindowFooterText { get { return Text("CustomizationWindowFooterText", string.Empty); } set { SetText("CustomizationWindowFooterText", string.Empty, value); } }
        public string FilterBarClear { get { return Text("FilterBarClear", "Clear"); } set { SetText("FilterBarClear", "Clear", value); } }
        public string FilterBarCreateFilter { get { return Text("FilterBarCreateFilter", "Create Filter"); } set { SetText("FilterBarCreateFilter", "Create Filter", value); } }
        public string FilterControlPopupCaption { get { return Text("FilterControlPopupCaption", "Filter Builder"); } set { SetText("FilterControlPopupCaption", "Filter Builder", value); } }
        public string ToolbarShowCustomizationWindow { get { return Text("ToolbarShowCustomizationWindow", "Customization Window"); } set { SetText("ToolbarShowCustomizationWindow", "Customization Window", value); } }
        public string ToolbarShowFilterEditor { get { return Text("ToolbarShowFilterEditor", "Filter Builder"); } set { SetText("ToolbarShowFilterEditor", "Filter Builder", value); } }
        public string EmptyCard { get { return Text("EmptyCard", "No data to display"); } set { SetText("EmptyCard", "No data to display", value); } }
        /// <summary>The text shown on the empty card (no rows).</summary>
        public string GetEmptyDataRow() { return EmptyCard; }
        /// <summary>The caption of a card command button: the row commands' plain names, the save/cancel texts of batch editing.</summary>
        protected internal string GetCommandButtonText(GridCommandButtonType buttonType, bool isBatchEditMode) {
            switch(buttonType) {
                case GridCommandButtonType.Update: return isBatchEditMode ? "Save changes" : "Update";
                case GridCommandButtonType.Cancel: return isBatchEditMode ? "Cancel changes" : "Cancel";
                case GridCommandButtonType.SelectCheckbox: return string.Empty;
                case GridCommandButtonType.ApplySearchPanelFilter: return "Search";
                case GridCommandButtonType.ClearSearchPanelFilter: return "Clear";
                default: return CommonUtils.SplitPascalCaseString(buttonType.ToString());
            }
        }
    }

    /// <summary>The command buttons of a card view, one settings object per kind; the derived class makes them.</summary>
    public partial class ASPxCardViewCommandButtonSettings {
        GridCommandButtonSettings showMoreCards, newButton, updateButton, cancelButton, editButton, deleteButton, recoverButton, selectButton, searchApply, searchClear;
        public ASPxCardViewCommandButtonSettings(ASPxCardView grid) : base(grid) { Grid = grid; }
        protected ASPxCardView Grid { get; private set; }
        public GridCommandButtonSettings EndlessPagingShowMoreCardsButton { get { return showMoreCards ?? (showMoreCards = CreateButtonSettings()); } }
        public GridCommandButtonSettings NewButton { get { return newButton ?? (newButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings UpdateButton { get { return updateButton ?? (updateButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings CancelButton { get { return cancelButton ?? (cancelButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings EditButton { get { return editButton ?? (editButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings DeleteButton { get { return deleteButton ?? (deleteButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings RecoverButton { get { return recoverButton ?? (recoverButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings SelectButton { get { return selectButton ?? (selectButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings SearchPanelApplyButton { get { return searchApply ?? (searchApply = CreateSearchPanelButtonSettings()); } }
        public GridCommandButtonSettings SearchPanelClearButton { get { return searchClear ?? (searchClear = CreateSearchPanelButtonSettings()); } }
        /// <summary>The settings of the button of the given kind (null for a kind a card has no settings for).</summary>
        public GridCommandButtonSettings GetButtonSettings(GridCommandButtonType buttonType) {
            switch(buttonType) {
                case GridCommandButtonType.New: return NewButton;
                case GridCommandButtonType.Update: return UpdateButton;
                case GridCommandButtonType.Cancel: return CancelButton;
                case GridCommandButtonType.Edit: return EditButton;
                case GridCommandButtonType.Delete: return DeleteButton;
                case GridCommandButtonType.Recover: return RecoverButton;
                case GridCommandButtonType.Select: return SelectButton;
                case GridCommandButtonType.SearchPanelApply:
                case GridCommandButtonType.ApplySearchPanelFilter: return SearchPanelApplyButton;
                case GridCommandButtonType.SearchPanelClear:
                case GridCommandButtonType.ClearSearchPanelFilter: return SearchPanelClearButton;
                default: return null;
            }
        }
    }
    public partial class CardViewDataColumnSettings {
        /// <summary>Whether a batch edit shows the column's editor in the card (a check column's box stays enabled then).</summary>
        public bool ShowEditorInBatchEditMode { get { return GetBoolProperty("ShowEditorInBatchEditMode", true); } set { SetBoolProperty("ShowEditorInBatchEditMode", true, value); } }
    }
    public partial class CardViewCommandButtonSettings {
        public CardViewCommandButtonSettings(ASPxCardView grid) : base(grid) { }
    }

    /// <summary>The pager of a card view: how many cards a page holds under each layout, and the paging mode.</summary>
    public partial class ASPxCardViewPagerSettings {
        CardViewFlowLayoutSettings flowLayout;
        CardViewTableLayoutSettings tableLayout;
        CardViewBreakpointsLayoutSettings breakpointsLayout;
        public ASPxCardViewPagerSettings(ASPxCardView grid) : base(grid) { Grid = grid; }
        protected ASPxCardView Grid { get; private set; }
        public CardViewFlowLayoutSettings SettingsFlowLayout { get { return flowLayout ?? (flowLayout = CreateFlowLayoutSettings() ?? new CardViewFlowLayoutSettings(Grid)); } }
        public CardViewTableLayoutSettings SettingsTableLayout { get { return tableLayout ?? (tableLayout = new CardViewTableLayoutSettings(Grid)); } }
        public CardViewBreakpointsLayoutSettings SettingsBreakpointsLayout { get { return breakpointsLayout ?? (breakpointsLayout = new CardViewBreakpointsLayoutSettings(Grid)); } }
        public CardViewEndlessPagingMode EndlessPagingMode { get { return GetEnumProperty("EndlessPagingMode", default(CardViewEndlessPagingMode)); } set { SetEnumProperty("EndlessPagingMode", default(CardViewEndlessPagingMode), value); } }
        public GridViewPagerMode Mode { get { return GetEnumProperty("Mode", GridViewPagerMode.ShowPager); } set { SetEnumProperty("Mode", GridViewPagerMode.ShowPager, value); Changed(); } }
    }

    /// <summary>A card layout: its item settings, with the card view as the owner of its column items.</summary>
    public partial class CardViewFormLayoutProperties {
        Paddings paddings;
        FormLayoutStyles styles;
        public CardViewFormLayoutProperties() : base(null) { }
        public bool UseDefaultPaddings { get { return Root.UseDefaultPaddings; } set { Root.UseDefaultPaddings = value; } }
        public Paddings Paddings { get { return paddings ?? (paddings = new Paddings()); } }
        public FormLayoutStyles Styles { get { return styles ?? (styles = new FormLayoutStyles(Owner as ISkinOwner)); } }
        /// <summary>Points each column item that names its column (ColumnName) at the column of the card view; refuses a name no column has.</summary>
        public void ValidateLayoutItemColumnNames() {
            ASPxCardView cardView = DataOwner as ASPxCardView;
            if(cardView == null) return;
            foreach(CardViewColumnLayoutItem item in LayoutItemsOf(Items).OfType<CardViewColumnLayoutItem>()) {
                if(string.IsNullOrEmpty(item.ColumnName)) continue;
                CardViewColumn column = cardView.Columns.Cast<CardViewColumn>().FirstOrDefault(c => c.Name == item.ColumnName || c.FieldName == item.ColumnName);
                if(column == null) throw new InvalidOperationException("The card layout names a column that the card view does not have: " + item.ColumnName);
                item.SetColumn(column);
            }
        }
        static IEnumerable<LayoutItemBase> LayoutItemsOf(LayoutItemCollection items) {
            foreach(LayoutItemBase item in items.Cast<LayoutItemBase>()) {
                yield return item;
                LayoutGroupBase group = item as LayoutGroupBase;
                if(group != null) foreach(LayoutItemBase inner in LayoutItemsOf(group.Items)) yield return inner;
            }
        }
    }
    public partial class ASPxFormLayout {
        /// <summary>Drops the built children, so that the layout builds them again from its items.</summary>
        public void ResetControlHierarchy() { Controls.Clear(); ChildControlsCreated = false; }
        /// <summary>Whether the layout writes its client object (a grid's card layout does when the grid edits in batches or focuses cells).</summary>
        public bool EnableClientSideAPIInternal { get; set; }
    }
    public partial class FormLayoutProperties {
        /// <summary>The control whose data the layout's items show (a grid's card layout takes the grid).</summary>
        public object DataOwner { get; set; }
        /// <summary>False for a layout that belongs to another control (a grid's card or edit form).</summary>
        public bool IsStandalone { get; set; } = true;
    }

    public partial class CardViewColumnLayoutItem {
        CardViewColumn column;
        /// <summary>The name of the column the item shows (the column's Name, else its field).</summary>
        public string ColumnName { get { return GetStringProperty("ColumnName", string.Empty); } set { SetStringProperty("ColumnName", string.Empty, value); } }
        /// <summary>The column the item shows: the one it was made or copied with, else the owner card view's column that ColumnName names.</summary>
        public new CardViewColumn Column { get { return column ?? base.Column as CardViewColumn ?? (column = FindColumnByName()); } }
        internal void SetColumn(CardViewColumn value) { column = value; }
        CardViewColumn FindColumnByName() {
            if(string.IsNullOrEmpty(ColumnName) || FormLayout == null) return null;
            ASPxCardView cardView = FormLayout.Properties.DataOwner as ASPxCardView;
            return cardView == null ? null : cardView.Columns.Cast<CardViewColumn>().FirstOrDefault(c => c.Name == ColumnName || c.FieldName == ColumnName);
        }
        /// <summary>The item's caption: its own, else its column's caption (or field name).</summary>
        public override string Caption {
            get {
                string caption = base.Caption;
                CardViewColumn itemColumn = string.IsNullOrEmpty(caption) ? Column : null;
                if(itemColumn == null) return caption;
                return string.IsNullOrEmpty(itemColumn.Caption) ? itemColumn.FieldName : itemColumn.Caption;
            }
            set { base.Caption = value; }
        }
        /// <summary>Copies the item's settings and the column it shows.</summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            CardViewColumnLayoutItem item = source as CardViewColumnLayoutItem;
            if(item != null) column = item.Column;
        }
        /// <summary>The rows the item spans in its group.</summary>
        public int GetRowSpan() { return Math.Max(1, RowSpan); }
    }

    /// <summary>The layout item holding a card's command buttons: which buttons show, and the custom ones.</summary>
    public partial class CardViewCommandLayoutItem {
        CardViewCustomCommandButtonCollection customButtons;
        public CardViewCustomCommandButtonCollection CustomButtons { get { return customButtons ?? (customButtons = CreateCustomButtons()); } }
        public bool ShowSelectCheckbox { get { return GetBoolProperty("ShowSelectCheckbox", false); } set { SetBoolProperty("ShowSelectCheckbox", false, value); } }
        public bool ShowEditButton { get { return GetBoolProperty("ShowEditButton", false); } set { SetBoolProperty("ShowEditButton", false, value); } }
        public bool ShowNewButton { get { return GetBoolProperty("ShowNewButton", false); } set { SetBoolProperty("ShowNewButton", false, value); } }
        public bool ShowDeleteButton { get { return GetBoolProperty("ShowDeleteButton", false); } set { SetBoolProperty("ShowDeleteButton", false, value); } }
        public bool ShowSelectButton { get { return GetBoolProperty("ShowSelectButton", false); } set { SetBoolProperty("ShowSelectButton", false, value); } }
        public bool HasVisibleButtons { get { return ShowSelectCheckbox || ShowEditButton || ShowNewButton || ShowDeleteButton || ShowSelectButton || CustomButtons.Count > 0; } }
    }
    public partial class EditModeCommandLayoutItem {
        public bool ShowUpdateButton { get { return GetBoolProperty("ShowUpdateButton", true); } set { SetBoolProperty("ShowUpdateButton", true, value); } }
        public bool ShowCancelButton { get { return GetBoolProperty("ShowCancelButton", true); } set { SetBoolProperty("ShowCancelButton", true, value); } }
    }
    /// <summary>A layout item that holds controls the grid adds (command buttons).</summary>
    public partial class ContentPlaceholderLayoutItem {
        ControlCollection controls;
        public ControlCollection Controls { get { return controls ?? (controls = NestedControlContainer.Controls); } }
    }

    // the card view's event arguments
    public partial class ASPxGridBeforeHeaderFilterFillItemsEventArgs {
        public ASPxGridBeforeHeaderFilterFillItemsEventArgs() { }
        public ASPxGridBeforeHeaderFilterFillItemsEventArgs(IWebGridDataColumnBase column) { Column = column; }
        public IWebGridDataColumnBase Column { get; private set; }
        public bool Handled { get; set; }
    }
    public partial class ASPxCardViewBeforeHeaderFilterFillItemsEventArgs {
        public ASPxCardViewBeforeHeaderFilterFillItemsEventArgs(CardViewColumn column) : base(column) { }
        public new CardViewColumn Column { get { return (CardViewColumn)base.Column; } }
    }
    /// <summary>Two values of a column to compare by a page's rule: Result (below, at or above zero) and Handled are the answer.</summary>
    public partial class GridCustomColumnSortEventArgs {
        public GridCustomColumnSortEventArgs() { }
        public GridCustomColumnSortEventArgs(IWebGridDataColumnBase column, object value1, object value2, ColumnSortOrder sortOrder) { Column = column; Value1 = value1; Value2 = value2; SortOrder = sortOrder; }
        public IWebGridDataColumnBase Column { get; private set; }
        public object Value1 { get; private set; }
        public object Value2 { get; private set; }
        public ColumnSortOrder SortOrder { get; private set; }
        public int Result { get; set; }
        public bool Handled { get; set; }
    }
    public partial class CardViewCustomColumnSortEventArgs {
        public CardViewCustomColumnSortEventArgs(CardViewColumn column, object value1, object value2, ColumnSortOrder sortOrder) : base(column, value1, value2, sortOrder) { }
        public new CardViewColumn Column { get { return (CardViewColumn)base.Column; } }
    }
    public partial class ASPxGridBeforeColumnGroupingSortingEventArgs {
        public ASPxGridBeforeColumnGroupingSortingEventArgs() { }
        public ASPxGridBeforeColumnGroupingSortingEventArgs(IWebGridDataColumnBase column, ColumnSortOrder oldSortOrder, int oldSortIndex, int oldGroupIndex) { Column = column; OldSortOrder = oldSortOrder; OldSortIndex = oldSortIndex; OldGroupIndex = oldGroupIndex; }
        public IWebGridDataColumnBase Column { get; private set; }
        public ColumnSortOrder OldSortOrder { get; private set; }
        public int OldSortIndex { get; private set; }
        public int OldGroupIndex { get; private set; }
    }
    public partial class ASPxCardViewBeforeColumnSortingEventArgs {
        public ASPxCardViewBeforeColumnSortingEventArgs(CardViewColumn column, ColumnSortOrder oldSortOrder, int oldSortIndex) : base(column, oldSortOrder, oldSortIndex, -1) { }
        public new CardViewColumn Column { get { return base.Column as CardViewColumn; } }
    }
    public partial class ASPxGridColumnDataEventArgs {
        public ASPxGridColumnDataEventArgs() { }
        public ASPxGridColumnDataEventArgs(IWebGridDataColumnBase column, int listSourceRowIndex, object value, bool isGetAction) { Column = column; ListSourceRowIndex = listSourceRowIndex; Value = value; IsGetData = isGetAction; }
        public IWebGridDataColumnBase Column { get; private set; }
        public int ListSourceRowIndex { get; private set; }
        public object Value { get; set; }
        public bool IsGetData { get; private set; }
        public bool IsSetData { get { return !IsGetData; } }
    }
    public partial class ASPxCardViewColumnDataEventArgs {
        public ASPxCardViewColumnDataEventArgs(CardViewColumn column, int listSourceRowIndex, object value, bool isGetAction) : base(column, listSourceRowIndex, value, isGetAction) { }
        public new CardViewColumn Column { get { return (CardViewColumn)base.Column; } }
    }
    public partial class ASPxGridHeaderFilterEventArgs {
        public ASPxGridHeaderFilterEventArgs() { }
        public ASPxGridHeaderFilterEventArgs(IWebGridDataColumnBase column, GridHeaderFilterValues values) { Column = column; Values = values; }
        public IWebGridDataColumnBase Column { get; private set; }
        public GridHeaderFilterValues Values { get; private set; }
    }
    public partial class ASPxCardViewHeaderFilterEventArgs {
        public ASPxCardViewHeaderFilterEventArgs(CardViewColumn column, GridHeaderFilterValues values) : base(column, values) { }
        public new CardViewColumn Column { get { return (CardViewColumn)base.Column; } }
    }
    public partial class ASPxCardViewEditorEventArgs {
        public ASPxCardViewEditorEventArgs(CardViewColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value) : base(editor, value) { Column = column; VisibleIndex = visibleIndex; KeyValue = keyValue; }
        public CardViewColumn Column { get; private set; }
        public int VisibleIndex { get; private set; }
        public object KeyValue { get; private set; }
    }
    public partial class ASPxCardViewCommandButtonEventArgs {
        public ASPxCardViewCommandButtonEventArgs(CardViewCommandLayoutItem layoutItem, CardViewCommandButtonType buttonType, int visibleIndex, bool isEditingCard)
            : this(layoutItem, ToGridButtonType(buttonType), visibleIndex, isEditingCard, GridCommandButtonRenderMode.Default, string.Empty, new ImageProperties(), new ButtonControlStyles(null)) { }
        public ASPxCardViewCommandButtonEventArgs(CardViewCommandLayoutItem layoutItem, CardViewCommandButtonType buttonType, int visibleIndex, bool isEditingCard, GridCommandButtonRenderMode renderMode, string text, ImageProperties image, ButtonControlStyles styles)
            : this(layoutItem, ToGridButtonType(buttonType), visibleIndex, isEditingCard, renderMode, text, image, styles) { }
        protected internal ASPxCardViewCommandButtonEventArgs(CardViewCommandLayoutItem layoutItem, GridCommandButtonType buttonType, int visibleIndex, bool isEditingCard, GridCommandButtonRenderMode renderMode, string text, ImageProperties image, ButtonControlStyles styles)
            : base(buttonType, text, image ?? new ImageProperties(), styles ?? new ButtonControlStyles(null), visibleIndex, isEditingCard, renderMode) { LayoutItem = layoutItem; }
        public CardViewCommandLayoutItem LayoutItem { get; private set; }
        static GridCommandButtonType ToGridButtonType(CardViewCommandButtonType buttonType) {
            switch(buttonType) {
                case CardViewCommandButtonType.ApplySearchFilter: return GridCommandButtonType.ApplySearchPanelFilter;
                case CardViewCommandButtonType.ClearSearchFilter: return GridCommandButtonType.ClearSearchPanelFilter;
                default: return (GridCommandButtonType)Enum.Parse(typeof(GridCommandButtonType), buttonType.ToString());
            }
        }
    }
    public partial class ASPxCardViewCustomCommandButtonEventArgs {
        public ASPxCardViewCustomCommandButtonEventArgs(CardViewCustomCommandButton button, int visibleIndex, bool isEditingCard) : base(button.ID, button.Text, visibleIndex, isEditingCard) {
            Button = button;
            Image = new ImageProperties();
            Image.Assign(button.Image);
            Styles = new ButtonControlStyles(null);
            Styles.CopyFrom(button.Styles);
            LayoutItem = button.Collection != null ? button.Collection.Owner as CardViewCommandLayoutItem : null;
            Visible = DefaultBoolean.Default;
        }
        public CardViewCustomCommandButton Button { get; private set; }
        public ImageProperties Image { get; private set; }
        public ButtonControlStyles Styles { get; private set; }
        public CardViewCommandLayoutItem LayoutItem { get; private set; }
        /// <summary>Whether the button shows: Default leaves it to the layout.</summary>
        public new DefaultBoolean Visible { get; set; }
    }
    public partial class ASPxGridColumnDisplayTextEventArgs {
        public ASPxGridColumnDisplayTextEventArgs() { }
        public ASPxGridColumnDisplayTextEventArgs(IWebGridDataColumnBase column, int visibleIndex, object value, IValueProvider rowValueProvider) {
            Column = column; VisibleIndex = visibleIndex; Value = value; RowValueProvider = rowValueProvider;
            DisplayText = value != null ? value.ToString() : string.Empty;
        }
        public IWebGridDataColumnBase Column { get; private set; }
        public int VisibleIndex { get; private set; }
        public object Value { get; private set; }
        public string DisplayText { get; set; }
        public bool EncodeHtml { get; set; } = true;
        protected IValueProvider RowValueProvider { get; private set; }
        /// <summary>A field of the same row (null without a row).</summary>
        public object GetFieldValue(string fieldName) { return RowValueProvider != null ? RowValueProvider.GetValue(fieldName) : null; }
    }
    public partial class ASPxCardViewColumnDisplayTextEventArgs {
        public ASPxCardViewColumnDisplayTextEventArgs(CardViewColumn column, int visibleIndex, object value) : base(column, visibleIndex, value, null) { }
        public ASPxCardViewColumnDisplayTextEventArgs(CardViewColumn column, int visibleIndex, object value, IValueProvider rowValueProvider) : base(column, visibleIndex, value, rowValueProvider) { }
        public new CardViewColumn Column { get { return (CardViewColumn)base.Column; } }
    }
    public partial class ASPxGridSummaryDisplayTextEventArgs {
        public ASPxGridSummaryDisplayTextEventArgs() { }
        public ASPxGridSummaryDisplayTextEventArgs(ASPxSummaryItemBase item, object value, string text) { Item = item; Value = value; Text = text; }
        public ASPxSummaryItemBase Item { get; private set; }
        public object Value { get; private set; }
        public string Text { get; set; }
    }
    public partial class ASPxCardViewSummaryDisplayTextEventArgs {
        public ASPxCardViewSummaryDisplayTextEventArgs(ASPxCardView cardView, ASPxCardViewSummaryItem item, object value, string text) : base(item, value, text) { CardView = cardView; }
        public ASPxCardView CardView { get; private set; }
        public new ASPxCardViewSummaryItem Item { get { return (ASPxCardViewSummaryItem)base.Item; } }
    }
    public partial class ASPxCardViewCardLayoutCreatedEventArgs {
        public ASPxCardViewCardLayoutCreatedEventArgs(FormLayoutProperties properties, int visibleIndex) { Properties = properties; VisibleIndex = visibleIndex; }
        public FormLayoutProperties Properties { get; private set; }
        public int VisibleIndex { get; private set; }
    }
    public partial class ASPxGridToolbarItemClickEventArgs {
        public ASPxGridToolbarItemClickEventArgs() { }
        public ASPxGridToolbarItemClickEventArgs(GridToolbarItem item) { Item = item; }
        public GridToolbarItem Item { get; private set; }
        public bool Handled { get; set; }
    }

    /// <summary>The card view's render helper: the card layout's ids, templates and the card-only rules.</summary>
    public partial class CardViewRenderHelper : GridRenderHelper {
        public CardViewRenderHelper(ASPxCardView grid) : base(grid) { }
        public new ASPxCardView Grid { get { return (ASPxCardView)base.Grid; } }
        public CardViewStyles Styles { get { return Grid.Styles; } }
        /// <summary>The empty card offers a New button when a command item shows one.</summary>
        public bool ShowNewButtonInEmptyCard() {
            CardViewCommandLayoutItem item = Grid.CardLayoutProperties.Items.Cast<LayoutItemBase>().OfType<CardViewCommandLayoutItem>().FirstOrDefault();
            return item != null && item.ShowNewButton && Grid.SettingsDataSecurity.AllowInsert;
        }
        public bool IsCardEditing(int visibleIndex) { return DataProxy.IsRowEditing(visibleIndex); }
        /// <summary>A card button's settings (text, image, styles) come from the card view's SettingsCommandButton.</summary>
        protected override GridCommandButtonSettings GetCommandButtonSettings(GridCommandButtonType buttonType) { return Grid.SettingsCommandButton.GetButtonSettings(buttonType) ?? base.GetCommandButtonSettings(buttonType); }
        public string GetCardLayoutID(int visibleIndex) { return "DXCardLayout" + visibleIndex; }
        /// <summary>The id of a card's panel (the new card's is "DXDataCardnew").</summary>
        public string GetCardId(int visibleIndex) { return "DXDataCard" + (visibleIndex < 0 ? "new" : visibleIndex.ToString()); }
        /// <summary>Puts the card template into the container; false without a template.</summary>
        public bool AddCardTemplateControl(int visibleIndex, Control container) { return AddTemplate(Grid.Templates.Card, visibleIndex, container); }
        public bool AddCardFooterTemplateControl(int visibleIndex, Control container) { return AddTemplate(Grid.Templates.CardFooter, visibleIndex, container); }
        public bool AddCardHeaderTemplateControl(int visibleIndex, Control container) { return AddTemplate(Grid.Templates.CardHeader, visibleIndex, container); }
        public bool AddHeaderPanelTemplateControl(Control container) { return AddTemplate(Grid.Templates.HeaderPanel, -1, container); }
        public bool AddHeaderTemplateControl(CardViewColumn column, Control container, DevExpress.Web.Rendering.GridHeaderLocation location) { return AddTemplate(Grid.Templates.Header, GetColumnIndex(column), container); }
        public bool AddDataItemTemplateControl(int visibleIndex, CardViewColumn column, LayoutItem layoutItem) { return AddTemplate(Grid.Templates.DataItem, visibleIndex, layoutItem.NestedControlContainer); }
        public bool AddEditItemTemplateControl(int visibleIndex, CardViewColumn column, LayoutItem layoutItem) { return AddTemplate(Grid.Templates.EditItem, visibleIndex, layoutItem.NestedControlContainer); }
        int GetColumnIndex(CardViewColumn column) { return column != null ? column.Index : -1; }
        /// <summary>The id of a column's header: "col" and the column's index.</summary>
        public string GenerateHeaderID(CardViewColumn column, DevExpress.Web.Rendering.GridHeaderLocation location) { return "col" + GetColumnIndex(column); }
        public string GetSelectButtonId(int visibleIndex) { return "DXSelBtn" + visibleIndex; }
        public bool AllowSelectSingleItemOnly { get { return Grid.SettingsBehavior.AllowSelectSingleCardOnly; } }
        bool HasPager {
            get {
                ASPxCardViewPagerSettings pager = Grid.SettingsPager;
                DataProxy.PageSize = pager.Mode == GridViewPagerMode.ShowAllRecords ? 0 : pager.PageSize;
                return pager.Visible && pager.Mode == GridViewPagerMode.ShowPager && DataProxy.PageCount > 1;
            }
        }
        public bool RequireRenderTopPagerControl { get { return HasPager && Grid.SettingsPager.Position != PagerPosition.Bottom; } }
        public bool RequireRenderBottomPagerControl { get { return HasPager && Grid.SettingsPager.Position != PagerPosition.Top; } }
        /// <summary>The style a format condition gives the cell (none: the stand-in applies no format conditions).</summary>
        public AppearanceStyle GetConditionalFormatCellStyle(CardViewColumn column, int visibleIndex) { return new AppearanceStyle(); }
        /// <summary>The text a cell shows: its value as text, as the grid's CustomColumnDisplayText handlers leave it.</summary>
        protected string GetDisplayText(IWebGridDataColumn column, int visibleIndex, IValueProvider row) {
            object value = row != null ? row.GetValue(column.FieldName) : DataProxy.GetRowValue(visibleIndex, column.FieldName);
            ASPxGridColumnDisplayTextEventArgs args = Grid.CreateColumnDisplayTextEventArgs(column, visibleIndex, row, value);
            if(args == null) return Grid.HtmlEncode(value != null ? value.ToString() : string.Empty);
            Grid.RaiseCustomColumnDisplayText(args);
            return args.EncodeHtml ? Grid.HtmlEncode(args.DisplayText) : args.DisplayText;
        }
        /// <summary>Puts a cell's display control (its text by default) into the container.</summary>
        public void AddDisplayControlToDataCell(Control container, CardViewColumn column, int visibleIndex, IValueProvider row) {
            Control display = CreateDataCellDisplayControl(column, visibleIndex, row) ?? new LiteralControl(GetDisplayText(column, visibleIndex, row));
            container.Controls.Add(display);
        }
        /// <summary>The editor of a card's field in the edit form: made from the column's editor settings with the row's value, then handed to the grid's CellEditorInitialize handlers.</summary>
        public ASPxEditBase CreateEditor(int visibleIndex, CardViewColumn column, Control container, EditorInplaceMode mode, int rowSpan, bool insideFormLayout) {
            bool isNew = visibleIndex < 0 && DataProxy.IsNewRowEditing;
            object value = null;
            if(isNew) DataProxy.NewRowValues.TryGetValue(column.FieldName, out value);
            else value = DataProxy.GetRowValue(visibleIndex, column.FieldName);
            EditPropertiesBase properties = column.PropertiesEdit ?? new TextBoxProperties();
            ASPxEditBase editor = properties.CreateEdit(new CreateEditControlArgs(value, value != null ? value.GetType() : typeof(string), null, null, Grid, mode, false));
            editor.ID = "DXEditor" + GetColumnIndex(column);
            ApplyEditorSettings(editor, column);
            container.Controls.Add(editor);
            ASPxGridEditorEventArgs args = Grid.CreateCellEditorInitializeEventArgs(column, visibleIndex, editor, isNew ? null : DataProxy.GetRowKeyValue(visibleIndex), value);
            if(args != null) Grid.RaiseEditorInitialize(args);
            return editor;
        }
        /// <summary>The hidden editors a batch edit clones on the client: one per visible data column, only while batch editing is on.</summary>
        public void CreateGridDummyEditors(Control container) {
            if(!AllowBatchEditing) return;
            foreach(CardViewColumn column in ColumnHelper.AllVisibleDataColumns.OfType<CardViewColumn>()) {
                if(column.ReadOnly) continue;
                EditPropertiesBase properties = column.PropertiesEdit ?? new TextBoxProperties();
                ASPxEditBase editor = properties.CreateEdit(new CreateEditControlArgs(null, typeof(string), null, null, Grid, EditorInplaceMode.Inplace, false));
                editor.ID = "DXDummyEditor" + GetColumnIndex(column);
                ApplyEditorSettings(editor, column);
                container.Controls.Add(editor);
            }
        }
        protected bool AddTemplate(ITemplate template, int visibleIndex, Control container) {
            if(template == null) return false;
            PlaceHolder holder = new PlaceHolder { ID = "DXTemplate" + visibleIndex };
            template.InstantiateIn(holder);
            container.Controls.Add(holder);
            return true;
        }
    }

    public partial class CardViewToolbarHelper : GridToolbarHelper {
        public CardViewToolbarHelper(ASPxCardView grid) : base(grid) { }
        public new ASPxCardView Grid { get { return (ASPxCardView)base.Grid; } }
    }

    /// <summary>Exports a card view's rows; the printable link writes them as text.</summary>
    public partial class GridExportHelper {
        public GridExportHelper() { }
        public GridExportHelper(ASPxGridBase grid) { Grid = grid; }
        public ASPxGridBase Grid { get; private set; }
        protected internal virtual Export.GridLink GetPrintableLink() { return new Export.GridLink(this); }
    }
    public partial class CardViewExportHelper : GridExportHelper {
        public CardViewExportHelper(ASPxCardView cardView) : base(cardView) { }
        public ASPxCardView CardView { get { return (ASPxCardView)Grid; } }
        protected internal override Export.GridLink GetPrintableLink() { return new Export.CardViewLink(this); }
        /// <summary>The cards as comma-separated text: a header line of the visible columns' captions, then one line per row.</summary>
        public string ExportToCsv() { return GetPrintableLink().CreateText(","); }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>Finds a grid's columns by key and lists its visible data columns.</summary>
    public partial class GridColumnHelper {
        public GridColumnHelper(ASPxGridBase grid) { Grid = grid; }
        public ASPxGridBase Grid { get; private set; }
        public IEnumerable<WebColumnBase> AllColumns { get { return Grid.GetColumnsInternal(); } }
        /// <summary>The visible data columns in their visible order.</summary>
        public List<IWebGridDataColumn> AllVisibleDataColumns {
            get { return AllColumns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex < 0 ? int.MaxValue : c.VisibleIndex).OfType<IWebGridDataColumn>().ToList(); }
        }
        /// <summary>The column whose key (name, field, caption or index) is given; null when none has it.</summary>
        public IWebGridColumn FindColumnByKey(string key) {
            List<WebColumnBase> columns = AllColumns.ToList();
            WebColumnBase column = columns.FirstOrDefault(c => c.Name == key)
                ?? columns.FirstOrDefault(c => c is IWebGridDataColumnBase && ((IWebGridDataColumnBase)c).FieldName == key)
                ?? columns.FirstOrDefault(c => c.Caption == key);
            int index;
            if(column == null && int.TryParse(key, out index) && index >= 0 && index < columns.Count) column = columns[index];
            return column as IWebGridColumn;
        }
    }
}

namespace DevExpress.Web.Rendering {
    /// <summary>Where a column header is drawn (the grid's header row or panel).</summary>
    public enum GridHeaderLocation { Default }
}

namespace DevExpress.Web.Data {
    public partial class WebDataProxy {
        Dictionary<string, object> newRowValues;
        /// <summary>The values of the new row a batch edit or edit form starts with.</summary>
        public Dictionary<string, object> NewRowValues { get { return newRowValues ?? (newRowValues = new Dictionary<string, object>()); } }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>The columns of a grid (the grid view's and card view's collections derive from it).</summary>
    public partial class GridColumnCollection : Collection {
        public GridColumnCollection() { }
        public GridColumnCollection(IWebControlObject owner) : base(owner) { }
    }
    public partial interface IWebGridDataColumn {
        /// <summary>The column's adapter that the header filter asks.</summary>
        GridDataColumnAdapter Adapter { get; }
    }
    /// <summary>Gives columns that share a field a name of their own (field, field1, field2 ...).</summary>
    public partial class GridUniqueColumnInfo {
        readonly Dictionary<WebColumnBase, string> names = new Dictionary<WebColumnBase, string>();
        public GridUniqueColumnInfo(IEnumerable<WebColumnBase> columns) {
            HashSet<string> used = new HashSet<string>();
            foreach(WebColumnBase column in columns) {
                IWebGridDataColumnBase dataColumn = column as IWebGridDataColumnBase;
                string baseName = !string.IsNullOrEmpty(column.Name) ? column.Name : dataColumn != null ? dataColumn.FieldName : column.Caption;
                string name = baseName;
                for(int i = 1; used.Contains(name); i++) name = baseName + i;
                used.Add(name);
                names[column] = name;
            }
        }
        public string GetUniqueColumnName(WebColumnBase column) { string name; return column != null && names.TryGetValue(column, out name) ? name : string.Empty; }
    }
    /// <summary>Registers the sprite css file of a grid's format-condition icons when the grid has format conditions.</summary>
    public static class GridConditionFormatingIconsHelper {
        public const string SpriteCssResourceName = "DevExpress.Web.Css.GridConditionalFormattingIcons.css";
        public static void RegisterSpriteCssFile(Page page, Collection formatConditions) {
            if(page == null || formatConditions == null || formatConditions.Count == 0) return;
            ResourceManager.RegisterCssResource(page, typeof(ASPxGridBase), SpriteCssResourceName);
        }
    }
    public partial class GridBatchEditHelper {
        public GridBatchEditHelper() { }
        public GridBatchEditHelper(ASPxGridBase grid) { Grid = grid; }
        public ASPxGridBase Grid { get; private set; }
        /// <summary>The recover buttons of the rows a batch edit deleted on the client (none before the client posts its state).</summary>
        public Hashtable GetRecoverButtonsInfo() { return new Hashtable(); }
    }
}

namespace DevExpress.Web.Export {
    /// <summary>A printable view of a grid's rows; a printing engine is not rebuilt: the link writes the rows as delimited text.</summary>
    public class GridLink {
        public GridLink(GridExportHelper exportHelper) { ExportHelper = exportHelper; Printers = new Stack<GridPrinterBase>(); }
        protected GridExportHelper ExportHelper { get; private set; }
        /// <summary>The printing system the link draws into; none unless the host gives one.</summary>
        protected GridPrintingSystem PrintingSystemBase { get; set; }
        protected Stack<GridPrinterBase> Printers { get; private set; }
        protected virtual void CreateFirstPrinter(ASPxGridBase grid) { Printers.Push(new GridPrinterBase(ExportHelper, null)); }
        /// <summary>The grid's rows as text: captions, then one line per row, fields split by the separator.</summary>
        public string CreateText(string separator) {
            Printers.Clear();
            CreateFirstPrinter(ExportHelper.Grid);
            StringBuilder text = new StringBuilder();
            foreach(GridPrinterBase printer in Printers.Reverse()) printer.WriteText(text, separator);
            return text.ToString();
        }
    }
    /// <summary>What a link draws into: the brick graphics of the page.</summary>
    public class GridPrintingSystem {
        public GridPrintingSystem() { Graph = new DevExpress.XtraPrinting.BrickGraphics(); }
        public DevExpress.XtraPrinting.BrickGraphics Graph { get; private set; }
    }
    public class CardViewLink : GridLink {
        public CardViewLink(CardViewExportHelper exportHelper) : base(exportHelper) { }
        protected new CardViewExportHelper ExportHelper { get { return (CardViewExportHelper)base.ExportHelper; } }
        protected override void CreateFirstPrinter(ASPxGridBase grid) { Printers.Push(new CardViewPrinter(ExportHelper, null)); }
    }
    /// <summary>Writes a grid's rows; the derived printer says which columns hold images or check values.</summary>
    public class GridPrinterBase {
        public GridPrinterBase(GridExportHelper exportHelper, DevExpress.XtraPrinting.BrickGraphics graphics) { ExportHelper = exportHelper; Graphics = graphics; }
        protected GridExportHelper ExportHelper { get; private set; }
        protected DevExpress.XtraPrinting.BrickGraphics Graphics { get; private set; }
        protected virtual IList<IWebGridDataColumn> GetColumns() { return ExportHelper.Grid.ColumnHelper.AllVisibleDataColumns; }
        protected virtual string GetCellText(IWebGridDataColumn column, int visibleIndex) {
            object value = ExportHelper.Grid.DataProxy.GetRowValue(visibleIndex, column.FieldName);
            return value != null ? value.ToString() : string.Empty;
        }
        internal void WriteText(StringBuilder text, string separator) {
            IList<IWebGridDataColumn> columns = GetColumns();
            text.AppendLine(string.Join(separator, columns.Select(c => Quote(string.IsNullOrEmpty(c.Caption) ? c.FieldName : c.Caption, separator))));
            WebDataProxy proxy = ExportHelper.Grid.DataProxy;
            for(int i = 0; i < proxy.VisibleRowCount; i++)
                text.AppendLine(string.Join(separator, columns.Select(c => Quote(GetCellText(c, i), separator))));
        }
        static string Quote(string value, string separator) {
            if(value.Contains(separator) || value.Contains("\"") || value.Contains("\n")) return "\"" + value.Replace("\"", "\"\"") + "\"";
            return value;
        }
    }
    /// <summary>Writes a card view's cards; an image column writes no bytes, a check column writes its state.</summary>
    public class CardViewPrinter : GridPrinterBase {
        public CardViewPrinter(CardViewExportHelper exportHelper, DevExpress.XtraPrinting.BrickGraphics graphics) : base(exportHelper, graphics) { }
        /// <summary>
        /// Both checks always return false in this stub, so the check-state branch below never runs
        /// and every column is written as plain text. The real card view export renders image and
        /// check columns as such rather than as raw values.
        /// </summary>
        protected virtual bool IsImageColumn(CardViewColumn column) { return false; }
        protected virtual bool IsCheckColumn(CardViewColumn column) { return false; }
        protected override string GetCellText(IWebGridDataColumn column, int visibleIndex) {
            CardViewColumn cardColumn = column as CardViewColumn;
            if(cardColumn != null && IsImageColumn(cardColumn)) return "[image]";
            string text = base.GetCellText(column, visibleIndex);
            if(cardColumn != null && IsCheckColumn(cardColumn)) {
                bool check;
                if(bool.TryParse(text, out check)) return check ? "Checked" : "Unchecked";
            }
            return text;
        }
    }
}
