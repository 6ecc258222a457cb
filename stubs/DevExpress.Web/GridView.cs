// Stand-in for the web-controls library's grid view (control, columns, settings, toolbar), grown from fragment 053's Bootstrap grid callers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Internal {
    /// <summary>The kinds of command buttons a grid or card view renders (row commands, filter row, search panel, customization dialog, adaptive detail).</summary>
    public enum GridCommandButtonType {
        Edit, New, Delete, Select, Update, Cancel, ApplyFilter, ClearFilter, Recover, ApplySearchPanelFilter, ClearSearchPanelFilter,
        SelectCheckbox, Apply, Clear, SearchPanelApply, SearchPanelClear, SearchPanelApplyButton, SearchPanelClearButton, CancelEdit, UpdateEdit,
        SelectEditor, HideAdaptiveDetail, ShowAdaptiveDetail, CustomizationApply, CustomizationClose, ApplyCustomization, Close
    }
}

namespace DevExpress.Web {
    /// <summary>The commands a grid view's toolbar item runs (Custom: the page handles the click).</summary>
    public enum GridViewToolbarCommand {
        Custom, FullExpand, FullCollapse, ClearSorting, ClearFilter, ShowFilterRow, ShowFilterRowMenu, ClearGrouping, ShowGroupPanel,
        ShowSearchPanel, ShowFooter, ShowCustomizationDialog, Refresh, New, Edit, Delete, DeleteSelectedRowsOnPage, Update, Cancel,
        ExpandRow, CollapseRow, ExpandDetailRow, CollapseDetailRow
    }
    /// <summary>The command buttons of a grid view's command column, as a page names them.</summary>
    public enum ColumnCommandButtonType { Edit, New, Delete, Select, Update, Cancel, ApplyFilter, ClearFilter, SelectCheckbox, Recover, ShowAdaptiveDetail, HideAdaptiveDetail, ApplySearchPanelFilter, ClearSearchPanelFilter }
    /// <summary>Where a grid view shows its loading panel, or that it shows none.</summary>
    public enum GridViewLoadingPanelMode { Default, ShowAsPopup, ShowOnStatusBar, Disabled }

    /// <summary>A grid view's loading panel: the panel's settings with the place it shows.</summary>
    public class GridViewLoadingPanelSettings : SettingsLoadingPanel {
        public GridViewLoadingPanelSettings(IPropertiesOwner owner) : base(owner) { }
        public GridViewLoadingPanelMode Mode { get { return GetEnumProperty("Mode", GridViewLoadingPanelMode.Default); } set { SetEnumProperty("Mode", GridViewLoadingPanelMode.Default, value); } }
    }

    /// <summary>A column of a grid view: its grid, its band, its child columns and its cell styles.</summary>
    public partial class GridViewColumn : IWebGridColumn {
        GridViewColumnCollection columns;
        GridViewFooterStyle footerCellStyle;
        GridViewGroupFooterStyle groupFooterCellStyle;
        GridViewColumnFixedStyle fixedStyle;
        /// <summary>The grid the column is in (through its bands).</summary>
        public ASPxGridView Grid { get { GridViewColumnCollection owner = Collection as GridViewColumnCollection; return owner != null ? owner.Grid : null; } }
        /// <summary>The band column whose Columns hold this one (null at the top level).</summary>
        public GridViewBandColumn ParentBand { get { GridViewColumnCollection owner = Collection as GridViewColumnCollection; return owner != null ? owner.Owner as GridViewBandColumn : null; } }
        public GridViewColumnCollection Columns { get { return columns ?? (columns = CreateChildColumns()); } }
        internal virtual GridViewColumnCollection CreateChildColumns() { return new GridViewColumnCollection(this); }
        public GridViewFooterStyle FooterCellStyle { get { return footerCellStyle ?? (footerCellStyle = new GridViewFooterStyle()); } }
        public GridViewGroupFooterStyle GroupFooterCellStyle { get { return groupFooterCellStyle ?? (groupFooterCellStyle = new GridViewGroupFooterStyle()); } }
        public GridViewColumnFixedStyle FixedStyle { get { return fixedStyle ?? (fixedStyle = new GridViewColumnFixedStyle()); } set { fixedStyle = value; OnColumnChanged(); } }
        /// <summary>Whether the column's grid is in a designer.</summary>
        protected internal bool IsDesignMode() { return ((IWebControlObject)this).IsDesignMode(); }
        /// <summary>Whether the header shows a filter button (a data column whose grid shows header filter buttons).</summary>
        public virtual bool GetHasFilterButton() { return false; }
        /// <summary>Whether the column's data is filtered.</summary>
        public virtual bool GetIsFiltered() { return false; }
        internal virtual GridExportAppearanceBase ExportCellStyleInternal { get { return null; } }
        GridExportAppearanceBase IWebGridColumn.ExportCellStyle { get { return ExportCellStyleInternal; } }
    }

    /// <summary>The columns of a grid view or of a band, also found by field name or name.</summary>
    public partial class GridViewColumnCollection {
        /// <summary>The grid the columns are in: the owner, or the grid of the owning band.</summary>
        public ASPxGridView Grid {
            get {
                ASPxGridView grid = Owner as ASPxGridView;
                if(grid != null) return grid;
                GridViewColumn band = Owner as GridViewColumn;
                return band != null ? band.Grid : null;
            }
        }
        protected override Type GetKnownType() { return typeof(GridViewColumn); }
        public GridViewColumn this[int index] { get { return (GridViewColumn)GetItem(index); } }
        public void Add(GridViewColumn column) { base.Add(column); }
        public void AddRange(params GridViewColumn[] columns) { foreach(GridViewColumn column in columns) Add(column); }
        public void Insert(int index, GridViewColumn column) { base.Insert(index, column); }
        public int IndexOf(GridViewColumn column) { return base.IndexOf(column); }
        public void Remove(GridViewColumn column) { base.Remove(column); }
        /// <summary>The columns of this collection and of its bands, depth first.</summary>
        public IEnumerable<GridViewColumn> GetAllColumns() {
            foreach(GridViewColumn column in this) {
                yield return column;
                if(column is GridViewBandColumn) foreach(GridViewColumn child in column.Columns.GetAllColumns()) yield return child;
            }
        }
    }

    /// <summary>A column that groups other columns under one header.</summary>
    public partial class GridViewBandColumn : GridViewColumn {
        public GridViewBandColumn() { }
        public GridViewBandColumn(string caption) { Caption = caption; }
        internal override GridExportAppearanceBase ExportCellStyleInternal { get { return ExportCellStyle; } }
        internal override GridViewColumnCollection CreateChildColumns() { return CreateColumnCollection() ?? new GridViewColumnCollection(this); }
    }

    /// <summary>The row-command column: its custom buttons and where its selection check box stands.</summary>
    public partial class GridViewCommandColumn {
        GridViewCommandColumnCustomButtonCollection customButtons;
        public GridViewCommandColumn() { }
        public GridViewCommandColumn(string caption) { Caption = caption; }
        internal override GridExportAppearanceBase ExportCellStyleInternal { get { return ExportCellStyle; } }
        public GridViewCommandColumnCustomButtonCollection CustomButtons { get { return customButtons ?? (customButtons = CreateCustomButtonsCollection() ?? new GridViewCommandColumnCustomButtonCollection(this)); } }
        public GridSelectCheckBoxPosition SelectCheckBoxPosition { get { return GetEnumProperty("SelectCheckBoxPosition", default(GridSelectCheckBoxPosition)); } set { SetEnumProperty("SelectCheckBoxPosition", default(GridSelectCheckBoxPosition), value); OnColumnChanged(); } }
        internal override GridViewColumnCollection CreateChildColumns() { return CreateColumnCollection() ?? new GridViewColumnCollection(this); }
    }

    /// <summary>A button of the command column that the page handles itself: its id, text, image and styles.</summary>
    public partial class GridViewCommandColumnCustomButton {
        readonly ImageProperties image = new ImageProperties();
        ButtonControlStyles styles;
        public string ID { get { return GetStringProperty("ID", string.Empty); } set { SetStringProperty("ID", string.Empty, value); } }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); } }
        public ImageProperties Image { get { return image; } }
        public ButtonControlStyles Styles { get { return styles ?? (styles = new ButtonControlStyles(null)); } }
        /// <summary>The command column the button is in.</summary>
        public GridViewCommandColumn Column { get { GridViewCommandColumnCustomButtonCollection owner = Collection as GridViewCommandColumnCustomButtonCollection; return owner != null ? owner.Column : null; } }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            GridViewCommandColumnCustomButton button = source as GridViewCommandColumnCustomButton;
            if(button == null) return;
            ID = button.ID; Text = button.Text; Visible = button.Visible; Image.Assign(button.Image);
        }
        protected override IStateManager[] GetStateManagedObjects() { return new IStateManager[] { Image }; }
    }
    /// <summary>The custom buttons of a command column.</summary>
    public partial class GridViewCommandColumnCustomButtonCollection {
        public GridViewCommandColumnCustomButtonCollection() { }
        public GridViewCommandColumnCustomButtonCollection(GridViewCommandColumn column) : base(column) { Column = column; }
        public GridViewCommandColumn Column { get; private set; }
        protected override Type GetKnownType() { return typeof(GridViewCommandColumnCustomButton); }
        protected GridViewCommandColumnCustomButton AddInternal(GridViewCommandColumnCustomButton button) { Add(button); return button; }
        public void AddRange(params GridViewCommandColumnCustomButton[] buttons) { foreach(GridViewCommandColumnCustomButton button in buttons) Add(button); }
        public int IndexOf(GridViewCommandColumnCustomButton button) { return base.IndexOf(button); }
        public void Insert(int index, GridViewCommandColumnCustomButton button) { base.Insert(index, button); }
        /// <summary>The index-th visible button, or null.</summary>
        public GridViewCommandColumnCustomButton GetVisibleItem(int index) {
            foreach(GridViewCommandColumnCustomButton button in this) {
                if(!button.Visible) continue;
                if(index-- == 0) return button;
            }
            return null;
        }
    }

    /// <summary>A bound column's data side: its field, sort, unbound expression, settings and edit-form settings.</summary>
    public partial class GridViewDataColumn : IWebGridDataColumn {
        GridViewDataColumnSettings settings;
        GridDataColumnHeaderFilterSettings settingsHeaderFilter;
        GridColumnEditFormSettings editFormSettings;
        GridDataColumnAdapter columnAdapter;
        GridViewCellStyle batchEditModifiedCellStyle;
        GridViewEditCellStyle editCellStyle;
        GridViewEditFormCaptionStyle editFormCaptionStyle;
        GridViewFilterCellStyle filterCellStyle;
        public GridViewDataColumn(string fieldName, string caption) : this(fieldName) { Caption = caption; }
        protected internal GridDataColumnAdapter ColumnAdapter { get { return columnAdapter ?? (columnAdapter = new GridDataColumnAdapter(this)); } }
        public GridViewDataColumnSettings Settings {
            get {
                if(settings == null) {
                    Func<GridDataColumnAdapter, GridDataColumnSettings> create = CreateSettings();
                    settings = (create != null ? create(ColumnAdapter) : null) as GridViewDataColumnSettings ?? new GridViewDataColumnSettings(ColumnAdapter);
                }
                return settings;
            }
        }
        public GridDataColumnHeaderFilterSettings SettingsHeaderFilter {
            get {
                if(settingsHeaderFilter == null) {
                    Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings> create = CreateSettingsHeaderFilter();
                    settingsHeaderFilter = (create != null ? create(ColumnAdapter) : null) ?? new GridViewDataColumnHeaderFilterSettings(ColumnAdapter);
                }
                return settingsHeaderFilter;
            }
        }
        public GridColumnEditFormSettings EditFormSettings { get { return editFormSettings ?? (editFormSettings = CreateEditFormSettings() ?? new GridColumnEditFormSettings(this)); } }
        public GridViewCellStyle BatchEditModifiedCellStyle { get { return batchEditModifiedCellStyle ?? (batchEditModifiedCellStyle = new GridViewCellStyle()); } }
        public GridViewEditCellStyle EditCellStyle { get { return editCellStyle ?? (editCellStyle = new GridViewEditCellStyle()); } }
        public GridViewEditFormCaptionStyle EditFormCaptionStyle { get { return editFormCaptionStyle ?? (editFormCaptionStyle = new GridViewEditFormCaptionStyle()); } }
        public GridViewFilterCellStyle FilterCellStyle { get { return filterCellStyle ?? (filterCellStyle = new GridViewFilterCellStyle()); } }
        /// <summary>Whether the filter builder lists the column: the column's setting, else yes.</summary>
        public bool ShowInFilterControl { get { return Settings.ShowInFilterControl != DevExpress.Utils.DefaultBoolean.False; } }
        public string FilterExpression { get { return GetStringProperty("FilterExpression", string.Empty); } set { SetStringProperty("FilterExpression", string.Empty, value); } }
        public UnboundColumnType UnboundType { get { return GetEnumProperty("UnboundType", UnboundColumnType.Bound); } set { SetEnumProperty("UnboundType", UnboundColumnType.Bound, value); } }
        public string UnboundExpression { get { return GetStringProperty("UnboundExpression", string.Empty); } set { SetStringProperty("UnboundExpression", string.Empty, value); } }
        public int SortIndex { get { return GetIntProperty("SortIndex", -1); } set { SetIntProperty("SortIndex", -1, value); } }
        public DevExpress.Data.ColumnSortOrder SortOrder { get { return GetEnumProperty("SortOrder", DevExpress.Data.ColumnSortOrder.None); } set { SetEnumProperty("SortOrder", DevExpress.Data.ColumnSortOrder.None, value); } }
        public bool ReadOnly { get { return GetBoolProperty("ReadOnly", false); } set { SetBoolProperty("ReadOnly", false, value); } }
        internal override GridViewColumnCollection CreateChildColumns() { return CreateColumnCollection() ?? new GridViewColumnCollection(this); }
        internal override GridExportAppearanceBase ExportCellStyleInternal { get { return ExportCellStyle; } }
        public override bool GetHasFilterButton() { ASPxGridView grid = Grid; return grid != null && grid.Settings.ShowHeaderFilterButton; }
        public override bool GetIsFiltered() { return !string.IsNullOrEmpty(FilterExpression); }
        IDataColumnAdapter IWebGridDataColumnBase.BaseAdapter { get { return new DataColumnFilterAdapter(this); } }
        GridDataColumnAdapter IWebGridDataColumn.Adapter { get { return ColumnAdapter; } }

        /// <summary>What the column's filter is: its filter expression, and whether a header filter is set up.</summary>
        sealed class DataColumnFilterAdapter : IDataColumnAdapter {
            readonly GridViewDataColumn column;
            public DataColumnFilterAdapter(GridViewDataColumn column) { this.column = column; }
            public string FilterExpression { get { return column.FilterExpression; } }
            public bool HasHeaderFilter { get { return column.SettingsHeaderFilter.Mode != GridHeaderFilterMode.Default; } }
            public GridDataColumnHeaderFilterSettings SettingsHeaderFilter { get { return column.SettingsHeaderFilter; } }
            public bool ShowHeaderFilterListBoxSearchUI { get { return column.ColumnAdapter.ShowHeaderFilterListBoxSearchUI; } }
        }
    }

    /// <summary>Where a column's editor sits in the edit form: its spans, its caption and where the caption stands.</summary>
    public partial class GridColumnEditFormSettingsBase {
        public int ColumnSpan { get { return GetIntProperty("ColumnSpan", 0); } set { SetIntProperty("ColumnSpan", 0, value); } }
        public int RowSpan { get { return GetIntProperty("RowSpan", 0); } set { SetIntProperty("RowSpan", 0, value); } }
        public string Caption { get { return GetStringProperty("Caption", string.Empty); } set { SetStringProperty("Caption", string.Empty, value); } }
        /// <summary>Whether the column's editor shows in the edit form (Default: when the column is visible).</summary>
        public DevExpress.Utils.DefaultBoolean Visible { get { return GetDefaultBooleanProperty("Visible", DevExpress.Utils.DefaultBoolean.Default); } set { SetDefaultBooleanProperty("Visible", DevExpress.Utils.DefaultBoolean.Default, value); } }
        public ASPxColumnCaptionLocation CaptionLocation { get { return GetEnumProperty("CaptionLocation", ASPxColumnCaptionLocation.Default); } set { SetEnumProperty("CaptionLocation", ASPxColumnCaptionLocation.Default, value); } }
        /// <summary>Tells the column that a setting changed.</summary>
        protected void OnChanged() { Changed(); }
    }
}

namespace DevExpress.Web {
    /// <summary>The export look of a grid view column's cells.</summary>
    public partial class GridViewExportAppearance : GridExportAppearanceBase { }

    /// <summary>A grid view's editing settings (mode, edit-form columns, batch editing).</summary>
    public partial class ASPxGridViewEditingSettings : ASPxGridEditingSettings {
        public ASPxGridViewEditingSettings() { }
        public ASPxGridViewEditingSettings(IPropertiesOwner owner) : base(owner) { Grid = owner as ASPxGridView; }
        protected ASPxGridView Grid { get; private set; }
        public bool UseFormLayout { get { return GetBoolProperty("UseFormLayout", true); } set { SetBoolProperty("UseFormLayout", true, value); } }
    }
}

namespace DevExpress.Web {
    /// <summary>A toolbar of a grid: its items (held by a root item), alignment, adaptivity and whether it is shown.</summary>
    public partial class GridToolbar {
        GridToolbarItem rootItem;
        public GridToolbar() { }
        /// <summary>The grid whose Toolbars hold this toolbar.</summary>
        public ASPxGridBase Grid { get { GridToolbarCollection owner = Collection as GridToolbarCollection; return owner != null ? owner.Grid : null; } }
        /// <summary>The hidden item whose children are the toolbar's items.</summary>
        protected internal GridToolbarItem RootItem {
            get {
                if(rootItem == null) {
                    rootItem = CreateRootItem() ?? new GridToolbarItem(this);
                    rootItem.ToolbarInternal = this;
                }
                return rootItem;
            }
        }
        public GridToolbarItemCollection Items { get { return (GridToolbarItemCollection)RootItem.Items; } }
        public string Name { get { return GetStringProperty("Name", string.Empty); } set { SetStringProperty("Name", string.Empty, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); LayoutChanged(); } }
        public bool Enabled { get { return GetBoolProperty("Enabled", true); } set { SetBoolProperty("Enabled", true, value); LayoutChanged(); } }
        public bool EnableAdaptivity { get { return GetBoolProperty("EnableAdaptivity", false); } set { SetBoolProperty("EnableAdaptivity", false, value); LayoutChanged(); } }
        public GridToolbarItemAlign ItemAlign { get { return GetEnumProperty("ItemAlign", default(GridToolbarItemAlign)); } set { SetEnumProperty("ItemAlign", default(GridToolbarItemAlign), value); LayoutChanged(); } }
        public GridToolbarPosition Position { get { return GetEnumProperty("Position", GridToolbarPosition.Top); } set { SetEnumProperty("Position", GridToolbarPosition.Top, value); LayoutChanged(); } }
        /// <summary>Tells the grid that the toolbar's look changed.</summary>
        protected void LayoutChanged() {
            IWebControlObject grid = Grid;
            if(grid != null) grid.LayoutChanged();
        }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            GridToolbar toolbar = source as GridToolbar;
            if(toolbar == null) return;
            Name = toolbar.Name; Visible = toolbar.Visible; Enabled = toolbar.Enabled; EnableAdaptivity = toolbar.EnableAdaptivity;
            ItemAlign = toolbar.ItemAlign; Position = toolbar.Position;
            Items.Assign(toolbar.Items);
        }
        protected override IStateManager[] GetStateManagedObjects() { return new IStateManager[] { RootItem }; }
        protected override string GetDisplayText() { return string.IsNullOrEmpty(Name) ? "Toolbar" : Name; }
    }

    /// <summary>The toolbars of a grid.</summary>
    public partial class GridToolbarCollection {
        public GridToolbarCollection() { }
        public GridToolbarCollection(IWebControlObject owner) : base(owner) { }
        public ASPxGridBase Grid { get { return Owner as ASPxGridBase; } }
        public GridToolbar this[int index] { get { return (GridToolbar)GetItem(index); } }
        protected override Type GetKnownType() { return typeof(GridToolbar); }
        public GridToolbar Add() { return AddInternal((GridToolbar)CreateItem(GetKnownType())); }
        protected GridToolbar AddInternal(GridToolbar toolbar) { Add(toolbar); return toolbar; }
        public GridToolbar FindByName(string name) {
            foreach(GridToolbar toolbar in this) if(toolbar.Name == name) return toolbar;
            return null;
        }
    }

    /// <summary>An item of a grid toolbar: a menu item with the command it runs and the toolbar it is on.</summary>
    public partial class GridToolbarItem {
        GridToolbar toolbar;
        public GridToolbarItem() { }
        public GridToolbarItem(string text) : base(text) { }
        /// <summary>The root item of a toolbar.</summary>
        protected internal GridToolbarItem(GridToolbar toolbar) { this.toolbar = toolbar; }
        internal GridToolbar ToolbarInternal { set { toolbar = value; } }
        /// <summary>The toolbar the item is on (through its parents up to the toolbar's root item).</summary>
        public GridToolbar Toolbar { get { if(toolbar != null) return toolbar; GridToolbarItem parent = Parent as GridToolbarItem; return parent != null ? parent.Toolbar : null; } }
        /// <summary>The grid of the item's toolbar.</summary>
        protected internal ASPxGridBase Grid { get { GridToolbar owner = Toolbar; return owner != null ? owner.Grid : null; } }
        /// <summary>The item's command (a grid-specific enum value); DefaultCommand when none is set.</summary>
        protected internal object CommandInternal { get { return GetObjectProperty("Command", DefaultCommand); } set { SetObjectProperty("Command", DefaultCommand, value); } }
        protected override MenuItemCollection CreateItemsCollection() { return new GridToolbarItemCollection(this); }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            GridToolbarItem item = source as GridToolbarItem;
            if(item != null) CommandInternal = item.CommandInternal;
        }
    }

    /// <summary>The items of a toolbar or of a toolbar item's submenu.</summary>
    public partial class GridToolbarItemCollection {
        public GridToolbarItemCollection() { }
        public GridToolbarItemCollection(GridToolbarItem rootItem) : base(rootItem) { }
        protected override Type GetKnownType() { return typeof(GridToolbarItem); }
        public new GridToolbarItem this[int index] { get { return (GridToolbarItem)GetItem(index); } }
        public new GridToolbarItem Add() { return (GridToolbarItem)base.Add(); }
        public new GridToolbarItem Add(string text) { return Add(text, string.Empty); }
        public new GridToolbarItem Add(string text, string name) { return Add(text, name, string.Empty); }
        /// <summary>Adds a toolbar item with the text, name and image.</summary>
        public new GridToolbarItem Add(string text, string name, string imageUrl) {
            GridToolbarItem item = (GridToolbarItem)CreateItem(GetKnownType());
            item.Text = text; item.Name = name;
            if(!string.IsNullOrEmpty(imageUrl)) item.Image.Url = imageUrl;
            return (GridToolbarItem)AddInternal(item);
        }
    }

    /// <summary>What a predefined toolbar command shows by default: its text (or a function that makes it) and its image name.</summary>
    public partial class GridToolbarItemSettingsAccessor {
        public string Text { get; set; }
        public Func<string> GetText { get; set; }
        public string ImageName { get; set; }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>The base of the helpers that fill a grid's toolbars.</summary>
    public partial class GridToolbarHelperBase { }
    /// <summary>Fills a grid's toolbars: which toolbars the grid shows.</summary>
    public partial class GridToolbarHelper : GridToolbarHelperBase {
        public GridToolbarHelper() { }
        public GridToolbarHelper(ASPxGridBase grid) { Grid = grid; }
        public ASPxGridBase Grid { get; private set; }
        /// <summary>The grid's visible toolbars, in order.</summary>
        public List<GridToolbar> GetAllVisibleToolbars() {
            List<GridToolbar> result = new List<GridToolbar>();
            GridToolbarCollection toolbars = Grid is ASPxGridView ? ((ASPxGridView)Grid).ToolbarsInternal : Grid is ASPxCardView ? ((ASPxCardView)Grid).ToolbarsInternal : null;
            if(toolbars == null) return result;
            foreach(GridToolbar toolbar in toolbars) if(toolbar.Visible) result.Add(toolbar);
            return result;
        }
    }
}

namespace DevExpress.Web {
    public delegate void ASPxGridViewTableRowEventHandler(object sender, ASPxGridViewTableRowEventArgs e);
    /// <summary>A row of a grid view being created or prepared: the row, its kind, its index and key.</summary>
    public class ASPxGridViewTableRowEventArgs : EventArgs {
        public ASPxGridViewTableRowEventArgs(TableRow row, object keyValue, int visibleIndex, GridViewRowType rowType, ASPxGridView grid) {
            Row = row; KeyValue = keyValue; VisibleIndex = visibleIndex; RowType = rowType; Grid = grid;
        }
        public TableRow Row { get; private set; }
        public object KeyValue { get; private set; }
        public int VisibleIndex { get; private set; }
        public GridViewRowType RowType { get; private set; }
        protected ASPxGridView Grid { get; private set; }
        /// <summary>A field's value of the row (null outside data rows).</summary>
        public object GetValue(string fieldName) { return Grid != null && VisibleIndex >= 0 ? Grid.DataProxy.GetRowValue(VisibleIndex, fieldName) : null; }
    }

    /// <summary>The grid view's own settings groups, styles, toolbars, templates and the events only a grid view has.</summary>
    public partial class ASPxGridView {
        protected internal static readonly object EventCustomColumnGroup = new object();
        protected internal static readonly object EventCustomGroupDisplayText = new object();
        protected internal static readonly object EventHtmlCommandCellPrepared = new object();
        protected internal static readonly object EventHtmlDataCellPrepared = new object();
        protected internal static readonly object EventHtmlFooterCellPrepared = new object();
        protected internal static readonly object EventHtmlRowCreated = new object();
        protected internal static readonly object EventHtmlRowPrepared = new object();
        protected internal static readonly object EventCustomCellMerge = new object();
        protected internal static readonly object EventProcessColumnAutoFilter = new object();
        protected internal static readonly object EventAutoFilterCellEditorCreate = new object();
        protected internal static readonly object EventAutoFilterCellEditorInitialize = new object();
        static readonly object EventContextMenuItemClick = new object();
        static readonly object EventContextMenuItemVisibility = new object();
        static readonly object EventFillContextMenuItems = new object();
        static readonly object EventAddSummaryItemViaContextMenu = new object();

        ASPxGridViewAdaptivitySettings settingsAdaptivity;
        ASPxGridViewBehaviorSettings settingsBehavior;
        ASPxGridViewCookiesSettings settingsCookies;
        ASPxGridViewCommandButtonSettings settingsCommandButton;
        ASPxGridViewDataSecuritySettings settingsDataSecurity;
        ASPxGridViewContextMenuSettings settingsContextMenu;
        ASPxGridViewFilterControlSettings settingsFilterControl;
        GridViewLoadingPanelSettings settingsLoadingPanel;
        GridViewFormLayoutProperties editFormLayoutProperties;
        GridViewTemplates templates;
        GridToolbarCollection toolbars;
        GridViewImages images;
        GridViewEditorImages imagesEditors;
        GridViewStyles styles;
        GridViewPagerStyles stylesPager;
        GridViewEditorStyles stylesEditors;
        GridViewPopupControlStyles stylesPopup;
        GridViewContextMenuStyles stylesContextMenu;

        protected override ASPxGridSettings CreateGridSettings() { return new ASPxGridViewSettings(this); }
        protected override ASPxGridPopupControlSettings CreatePopupSettings() { return new ASPxGridViewPopupControlSettings(this); }
        protected override ASPxGridTextSettings CreateSettingsText() { return new ASPxGridViewTextSettings(this); }
        protected internal override IEnumerable<WebColumnBase> GetColumnsInternal() { return Columns.GetAllColumns().Cast<WebColumnBase>(); }
        protected override string GetPostponedStartupScriptCore() { return GetPostponedStartupScript(); }
        GridBatchEditHelper batchEditHelper;
        /// <summary>The helper of batch editing (the rows the client deleted, their recover buttons).</summary>
        protected internal GridBatchEditHelper BatchEditHelper {
            get {
                if(batchEditHelper == null) {
                    batchEditHelper = CreateBatchEditHelper();
                    if(batchEditHelper == null || batchEditHelper.Grid == null) batchEditHelper = new GridBatchEditHelper(this);
                }
                return batchEditHelper;
            }
        }

        public ASPxGridViewAdaptivitySettings SettingsAdaptivity { get { return settingsAdaptivity ?? (settingsAdaptivity = CreateAdaptivitySettings() ?? new ASPxGridViewAdaptivitySettings(this)); } }
        public ASPxGridViewBehaviorSettings SettingsBehavior { get { return settingsBehavior ?? (settingsBehavior = CreateBehaviorSettings() as ASPxGridViewBehaviorSettings ?? new ASPxGridViewBehaviorSettings(this)); } }
        public ASPxGridViewCookiesSettings SettingsCookies { get { return settingsCookies ?? (settingsCookies = CreateCookiesSettings() as ASPxGridViewCookiesSettings ?? new ASPxGridViewCookiesSettings(this)); } }
        public ASPxGridViewCommandButtonSettings SettingsCommandButton { get { return settingsCommandButton ?? (settingsCommandButton = CreateCommandButtonSettings() as ASPxGridViewCommandButtonSettings ?? new ASPxGridViewCommandButtonSettings(this)); } }
        public new ASPxGridViewPopupControlSettings SettingsPopup { get { return (ASPxGridViewPopupControlSettings)base.SettingsPopup; } }
        public new ASPxGridViewTextSettings SettingsText { get { return (ASPxGridViewTextSettings)base.SettingsText; } }
        public ASPxGridViewDataSecuritySettings SettingsDataSecurity { get { return settingsDataSecurity ?? (settingsDataSecurity = CreateDataSecuritySettings() as ASPxGridViewDataSecuritySettings ?? new ASPxGridViewDataSecuritySettings(this)); } }
        public ASPxGridViewContextMenuSettings SettingsContextMenu { get { return settingsContextMenu ?? (settingsContextMenu = new ASPxGridViewContextMenuSettings(this)); } }
        public ASPxGridViewFilterControlSettings SettingsFilterControl { get { return settingsFilterControl ?? (settingsFilterControl = new ASPxGridViewFilterControlSettings(this)); } }
        /// <summary>The loading panel, with where a grid view shows it.</summary>
        public new GridViewLoadingPanelSettings SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new GridViewLoadingPanelSettings(this)); } }
        /// <summary>The layout of the edit form (and of the adaptive detail row).</summary>
        public GridViewFormLayoutProperties EditFormLayoutProperties { get { return editFormLayoutProperties ?? (editFormLayoutProperties = CreateEditFormLayoutProperties() as GridViewFormLayoutProperties ?? new GridViewFormLayoutProperties(this)); } }
        public GridViewTemplates Templates { get { return templates ?? (templates = CreateTemplates() ?? new GridViewTemplates(this)); } }
        protected internal GridToolbarCollection ToolbarsInternal {
            get {
                if(toolbars == null) {
                    toolbars = CreateToolbars();
                    if(toolbars == null || toolbars.Owner == null) toolbars = new GridToolbarCollection(this);
                }
                return toolbars;
            }
        }
        public GridToolbarCollection Toolbars { get { return ToolbarsInternal; } }

        public GridViewImages Images { get { return images ?? (images = new GridViewImages()); } }
        public new GridViewEditorImages ImagesEditors { get { return imagesEditors ?? (imagesEditors = new GridViewEditorImages()); } }
        public GridViewStyles Styles { get { return styles ?? (styles = new GridViewStyles(this)); } }
        public new GridViewPagerStyles StylesPager { get { return stylesPager ?? (stylesPager = new GridViewPagerStyles(this)); } }
        public new GridViewEditorStyles StylesEditors { get { return stylesEditors ?? (stylesEditors = new GridViewEditorStyles(this)); } }
        public GridViewPopupControlStyles StylesPopup { get { return stylesPopup ?? (stylesPopup = new GridViewPopupControlStyles(this)); } }
        public GridViewContextMenuStyles StylesContextMenu { get { return stylesContextMenu ?? (stylesContextMenu = new GridViewContextMenuStyles(this)); } }

        /// <summary>Whether the grid's columns hide in narrow windows (the adaptivity settings ask for it).</summary>
        protected bool IsAdaptivityEnabledCore() { return SettingsAdaptivity.HideDataCellsAtWindowInnerWidth > 0 || SettingsAdaptivity.AdaptivityMode != GridViewAdaptivityMode.Off; }

        public event ASPxGridViewContextMenuItemClickEventHandler ContextMenuItemClick { add { Events.AddHandler(EventContextMenuItemClick, value); } remove { Events.RemoveHandler(EventContextMenuItemClick, value); } }
        public event ASPxGridViewContextMenuItemVisibilityEventHandler ContextMenuItemVisibility { add { Events.AddHandler(EventContextMenuItemVisibility, value); } remove { Events.RemoveHandler(EventContextMenuItemVisibility, value); } }
        public event ASPxGridViewFillContextMenuItemsEventHandler FillContextMenuItems { add { Events.AddHandler(EventFillContextMenuItems, value); } remove { Events.RemoveHandler(EventFillContextMenuItems, value); } }
        public event ASPxGridViewAddSummaryItemViaContextMenuEventHandler AddSummaryItemViaContextMenu { add { Events.AddHandler(EventAddSummaryItemViaContextMenu, value); } remove { Events.RemoveHandler(EventAddSummaryItemViaContextMenu, value); } }
        public event ASPxGridViewTableRowEventHandler HtmlRowCreated { add { Events.AddHandler(EventHtmlRowCreated, value); } remove { Events.RemoveHandler(EventHtmlRowCreated, value); } }
        public event ASPxGridViewTableRowEventHandler HtmlRowPrepared { add { Events.AddHandler(EventHtmlRowPrepared, value); } remove { Events.RemoveHandler(EventHtmlRowPrepared, value); } }
    }

    /// <summary>How a grid view adapts to a narrow window: off, hiding data cells, or hiding them with an adaptive detail row.</summary>
    public enum GridViewAdaptivityMode { Off, HideDataCells, HideDataCellsWindowLimit }
    /// <summary>A grid view's adaptivity: the mode, the window width below which cells hide, and the detail row's layout.</summary>
    public partial class ASPxGridViewAdaptivitySettings {
        GridViewFormLayoutProperties adaptiveDetailLayoutProperties;
        public GridViewAdaptivityMode AdaptivityMode { get { return GetEnumProperty("AdaptivityMode", GridViewAdaptivityMode.Off); } set { SetEnumProperty("AdaptivityMode", GridViewAdaptivityMode.Off, value); } }
        public int HideDataCellsAtWindowInnerWidth { get { return GetIntProperty("HideDataCellsAtWindowInnerWidth", 0); } set { SetIntProperty("HideDataCellsAtWindowInnerWidth", 0, value); } }
        public GridViewFormLayoutProperties AdaptiveDetailLayoutProperties { get { return adaptiveDetailLayoutProperties ?? (adaptiveDetailLayoutProperties = CreateEditFormLayoutProperties() ?? new GridViewFormLayoutProperties(Owner)); } }
    }

    /// <summary>A grid view's behavior settings (sorting, selection, focus).</summary>
    public partial class ASPxGridViewBehaviorSettings : ASPxGridBehaviorSettings {
        public ASPxGridViewBehaviorSettings() { }
        public ASPxGridViewBehaviorSettings(IPropertiesOwner owner) : base(owner) { }
    }
}

namespace DevExpress.Web {
    /// <summary>Where a command-column cell is: in a data row or in the filter row.</summary>
    public enum GridViewTableCommandCellType { Data, Filter }

    // the grid view's event arguments: the column (and row) they are about, typed for the grid view
    public partial class ASPxGridViewBeforeColumnGroupingSortingEventArgs {
        public ASPxGridViewBeforeColumnGroupingSortingEventArgs(GridViewDataColumn column, ColumnSortOrder oldSortOrder, int oldSortIndex, int oldGroupIndex) : base(column, oldSortOrder, oldSortIndex, oldGroupIndex) { }
        public new GridViewDataColumn Column { get { return (GridViewDataColumn)base.Column; } }
    }
    public partial class ASPxGridViewBeforeHeaderFilterFillItemsEventArgs {
        public ASPxGridViewBeforeHeaderFilterFillItemsEventArgs(GridViewDataColumn column) : base(column) { }
        public new GridViewDataColumn Column { get { return (GridViewDataColumn)base.Column; } }
    }
    public partial class CustomColumnSortEventArgs {
        public CustomColumnSortEventArgs(GridViewDataColumn column, object value1, object value2, ColumnSortOrder sortOrder) : base(column, value1, value2, sortOrder) { }
        public new GridViewDataColumn Column { get { return (GridViewDataColumn)base.Column; } }
    }
    public partial class ASPxGridViewColumnDataEventArgs {
        public ASPxGridViewColumnDataEventArgs(GridViewDataColumn column, int listSourceRowIndex, object value, bool isGetAction) : base(column, listSourceRowIndex, value, isGetAction) { }
        public new GridViewDataColumn Column { get { return (GridViewDataColumn)base.Column; } }
    }
    public partial class ASPxGridViewHeaderFilterEventArgs {
        public ASPxGridViewHeaderFilterEventArgs(GridViewDataColumn column, GridHeaderFilterValues values) : base(column, values) { }
        public new GridViewDataColumn Column { get { return (GridViewDataColumn)base.Column; } }
    }
    public partial class ASPxGridViewEditorEventArgs {
        public ASPxGridViewEditorEventArgs(GridViewDataColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value) : base(editor, value) { Column = column; VisibleIndex = visibleIndex; KeyValue = keyValue; }
        public GridViewDataColumn Column { get; private set; }
        public int VisibleIndex { get; private set; }
        public object KeyValue { get; private set; }
    }
    public partial class ASPxGridViewEditorCreateEventArgs {
        public ASPxGridViewEditorCreateEventArgs(GridViewDataColumn column, int visibleIndex, EditPropertiesBase editorProperties, object keyValue, object value) : base(editorProperties, value) { Column = column; VisibleIndex = visibleIndex; KeyValue = keyValue; }
        public GridViewDataColumn Column { get; private set; }
        public int VisibleIndex { get; private set; }
        public object KeyValue { get; private set; }
    }
    public partial class ASPxGridViewAutoFilterEventArgs {
        public ASPxGridViewAutoFilterEventArgs(GridViewDataColumn column, CriteriaOperator criteria, GridViewAutoFilterEventKind kind, string value) : base(criteria, kind, value) { Column = column; }
        public GridViewDataColumn Column { get; private set; }
    }
    public partial class ASPxGridViewCommandButtonEventArgs {
        public ASPxGridViewCommandButtonEventArgs(GridViewCommandColumn column, ColumnCommandButtonType buttonType, int visibleIndex, bool isEditingRow)
            : this(column, ToGridButtonType(buttonType), string.Empty, new ImageProperties(), new ButtonControlStyles(null), visibleIndex, isEditingRow, GridCommandButtonRenderMode.Default) { }
        public ASPxGridViewCommandButtonEventArgs(GridViewCommandColumn column, ColumnCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles styles, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderMode)
            : this(column, ToGridButtonType(buttonType), text, image, styles, visibleIndex, isEditingRow, renderMode) { }
        protected internal ASPxGridViewCommandButtonEventArgs(GridViewCommandColumn column, GridCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles styles, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderMode)
            : base(buttonType, text, image ?? new ImageProperties(), styles ?? new ButtonControlStyles(null), visibleIndex, isEditingRow, renderMode) { Column = column; }
        public GridViewCommandColumn Column { get; private set; }
        /// <summary>The button's kind as the command column names it.</summary>
        public ColumnCommandButtonType ColumnButtonType { get { ColumnCommandButtonType result; return Enum.TryParse(ButtonType.ToString(), out result) ? result : ColumnCommandButtonType.Edit; } }
        static GridCommandButtonType ToGridButtonType(ColumnCommandButtonType buttonType) { return (GridCommandButtonType)Enum.Parse(typeof(GridCommandButtonType), buttonType.ToString()); }
    }
    public partial class ASPxGridViewCustomButtonEventArgs {
        public ASPxGridViewCustomButtonEventArgs(GridViewCommandColumnCustomButton button, int visibleIndex, GridViewTableCommandCellType cellType, bool isEditingRow) : base(button.ID, button.Text, visibleIndex, isEditingRow) {
            Button = button; CellType = cellType;
            Image = new ImageProperties();
            Image.Assign(button.Image);
            Styles = new ButtonControlStyles(null);
            Styles.CopyFrom(button.Styles);
            Visible = button.Visible;
        }
        public GridViewCommandColumnCustomButton Button { get; private set; }
        public GridViewCommandColumn Column { get { return Button.Column; } }
        public GridViewTableCommandCellType CellType { get; private set; }
        public ImageProperties Image { get; private set; }
        public ButtonControlStyles Styles { get; private set; }
    }
    public partial class ASPxGridViewColumnDisplayTextEventArgs {
        public ASPxGridViewColumnDisplayTextEventArgs(GridViewDataColumn column, int visibleIndex, object value) : base(column, visibleIndex, value, null) { }
        public ASPxGridViewColumnDisplayTextEventArgs(GridViewDataColumn column, int visibleIndex, object value, IValueProvider rowValueProvider) : base(column, visibleIndex, value, rowValueProvider) { }
        public new GridViewDataColumn Column { get { return (GridViewDataColumn)base.Column; } }
    }
    public partial class ASPxGridViewTableCommandCellEventArgs {
        public ASPxGridViewTableCommandCellEventArgs(TableCell cell, object keyValue, int visibleIndex, GridViewCommandColumn column, GridViewTableCommandCellType cellType) {
            Cell = cell; KeyValue = keyValue; VisibleIndex = visibleIndex; CommandColumn = column; CommandCellType = cellType;
        }
        public TableCell Cell { get; private set; }
        public object KeyValue { get; private set; }
        public int VisibleIndex { get; private set; }
        public GridViewCommandColumn CommandColumn { get; private set; }
        public GridViewTableCommandCellType CommandCellType { get; private set; }
    }
    public partial class ASPxGridViewTableDataCellEventArgs {
        public ASPxGridViewTableDataCellEventArgs(TableCell cell, object keyValue, ASPxGridView grid, int visibleIndex, GridViewDataColumn column) {
            Cell = cell; KeyValue = keyValue; Grid = grid; VisibleIndex = visibleIndex; DataColumn = column;
        }
        public TableCell Cell { get; private set; }
        public object KeyValue { get; private set; }
        public int VisibleIndex { get; private set; }
        public GridViewDataColumn DataColumn { get; private set; }
        protected ASPxGridView Grid { get; private set; }
        /// <summary>The cell's value: the column's field of the row.</summary>
        public object CellValue { get { return GetValue(DataColumn != null ? DataColumn.FieldName : null); } }
        /// <summary>A field of the cell's row (null without a grid or row).</summary>
        public object GetValue(string fieldName) { return Grid != null && VisibleIndex >= 0 && !string.IsNullOrEmpty(fieldName) ? Grid.DataProxy.GetRowValue(VisibleIndex, fieldName) : null; }
    }
    public partial class ASPxGridViewTableFooterCellEventArgs {
        public ASPxGridViewTableFooterCellEventArgs(ASPxGridView grid, GridViewColumn column, int visibleIndex, TableCell cell) {
            Grid = grid; Column = column; VisibleIndex = visibleIndex; Cell = cell;
        }
        public GridViewColumn Column { get; private set; }
        public int VisibleIndex { get; private set; }
        public TableCell Cell { get; private set; }
        /// <summary>True for the grid's footer, false for a group footer.</summary>
        public bool IsTotalFooter { get { return VisibleIndex < 0; } }
        protected ASPxGridView Grid { get; private set; }
    }
    public partial class ASPxGridViewCustomCellMergeEventArgs {
        public ASPxGridViewCustomCellMergeEventArgs() { }
        public ASPxGridViewCustomCellMergeEventArgs(IWebGridDataColumn column, int rowVisibleIndex1, int rowVisibleIndex2) { Column = column as GridViewDataColumn; RowVisibleIndex1 = rowVisibleIndex1; RowVisibleIndex2 = rowVisibleIndex2; }
        public GridViewDataColumn Column { get; private set; }
        public int RowVisibleIndex1 { get; private set; }
        public int RowVisibleIndex2 { get; private set; }
        /// <summary>Whether the two cells merge (set by the handler).</summary>
        public bool Merge { get; set; }
        public bool Handled { get; set; }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>A control whose children can be made on demand by its owner (Control.EnsureChildControls is protected).</summary>
    public interface IWebControl {
        void EnsureChildControls();
    }
}

namespace DevExpress.Web {
    public partial class ASPxWebControlBase : IWebControl {
        void IWebControl.EnsureChildControls() { EnsureChildControls(); }
    }

    /// <summary>The edit-form layout of a grid view: its paddings, styles and the styles it inherits.</summary>
    public partial class GridViewFormLayoutProperties {
        Paddings paddings;
        FormLayoutStyles styles;
        public GridViewFormLayoutProperties() : base(null) { }
        public bool UseDefaultPaddings { get { return Root.UseDefaultPaddings; } set { Root.UseDefaultPaddings = value; } }
        public StylesBase ParentStyles { get; set; }
        public Paddings Paddings { get { return paddings ?? (paddings = new Paddings()); } }
        public FormLayoutStyles Styles { get { return styles ?? (styles = new FormLayoutStyles(Owner as ISkinOwner)); } }
    }
    /// <summary>A layout item of a grid view's edit form that shows one column (named by ColumnName when it holds no column).</summary>
    public partial class GridViewColumnLayoutItem {
        /// <summary>The name of the column the item shows (the column's unique name, its Name or its field).</summary>
        public string ColumnName { get { return GetStringProperty("ColumnName", string.Empty); } set { SetStringProperty("ColumnName", string.Empty, value); } }
    }

    /// <summary>What a template replacement control puts in its place: the editors of the edit form, one editor, or a button.</summary>
    public enum GridViewTemplateReplacementType { EditFormEditors, EditFormContent, EditFormCellEditor, EditFormUpdateButton, EditFormCancelButton }
    /// <summary>The container a grid view instantiates a template in: the grid and the row.</summary>
    public class GridViewBaseTemplateContainer : TemplateContainerBase {
        public GridViewBaseTemplateContainer(ASPxGridView grid, int visibleIndex, object dataItem) : base(visibleIndex, dataItem) { Grid = grid; VisibleIndex = visibleIndex; }
        public ASPxGridView Grid { get; private set; }
        public int VisibleIndex { get; private set; }
        /// <summary>The key of the container's row (null without one).</summary>
        public object KeyValue { get { return Grid != null && VisibleIndex >= 0 ? Grid.DataProxy.GetRowKeyValue(VisibleIndex) : null; } }
    }
    /// <summary>The container of a grid view's edit-form template.</summary>
    public class GridViewEditFormTemplateContainer : GridViewBaseTemplateContainer {
        public GridViewEditFormTemplateContainer(ASPxGridView grid, int visibleIndex, object dataItem) : base(grid, visibleIndex, dataItem) { }
    }
    /// <summary>A control put in a grid view template that the grid replaces with its own part (the edit form's editors, an editor, a button).</summary>
    public partial class ASPxGridViewTemplateReplacement : Control, INamingContainer {
        public GridViewTemplateReplacementType ReplacementType { get; set; }
        /// <summary>The column whose editor an EditFormCellEditor replacement shows.</summary>
        public string ColumnID { get; set; }
        /// <summary>The template container the control stands in (the nearest one up its parents).</summary>
        protected GridViewBaseTemplateContainer Container {
            get {
                for(Control parent = Parent; parent != null; parent = parent.Parent) {
                    GridViewBaseTemplateContainer container = parent as GridViewBaseTemplateContainer;
                    if(container != null) return container;
                }
                return null;
            }
        }
        /// <summary>Whether the buttons it makes run their command after the current client event (inside the edit form).</summary>
        protected bool PostponeButtonClick { get { return Container is GridViewEditFormTemplateContainer; } }
        protected override void CreateChildControls() {
            Controls.Clear();
            if(Container == null) throw new InvalidOperationException(OutOfTemplateExceptionMessage ?? "A template replacement can only be placed inside a grid view template.");
            switch(ReplacementType) {
                case GridViewTemplateReplacementType.EditFormEditors: CreateEditorsTable(false); break;
                case GridViewTemplateReplacementType.EditFormContent: CreateEditorsTable(true); break;
                case GridViewTemplateReplacementType.EditFormUpdateButton: CreateUpdateButton(); break;
                case GridViewTemplateReplacementType.EditFormCancelButton: CreateCancelButton(); break;
                default: throw new InvalidOperationException(InvalidReplacementTypeExceptionMessage ?? "The replacement type is not supported here.");
            }
        }
    }
}

namespace DevExpress.Web {
    /// <summary>How a grid view edits a row: in place, in an edit form below it (with or without the row), in a popup, or in batches on the client.</summary>
    public enum GridViewEditingMode { Inline, EditForm, EditFormAndDisplayRow, PopupEditForm, Batch }

    /// <summary>Which parts a grid view shows: the group panel, the column headers, the footer, the filter row.</summary>
    public partial class ASPxGridViewSettings {
        public bool ShowGroupPanel { get { return GetBoolProperty("ShowGroupPanel", false); } set { SetBoolProperty("ShowGroupPanel", false, value); LayoutChanged(); } }
        public bool ShowColumnHeaders { get { return GetBoolProperty("ShowColumnHeaders", true); } set { SetBoolProperty("ShowColumnHeaders", true, value); LayoutChanged(); } }
        public bool ShowFooter { get { return GetBoolProperty("ShowFooter", false); } set { SetBoolProperty("ShowFooter", false, value); LayoutChanged(); } }
        public bool ShowFilterRow { get { return GetBoolProperty("ShowFilterRow", false); } set { SetBoolProperty("ShowFilterRow", false, value); LayoutChanged(); } }
    }
    public partial class ASPxGridViewEditingSettings {
        public GridViewEditingMode Mode { get { return GetEnumProperty("Mode", GridViewEditingMode.EditFormAndDisplayRow); } set { SetEnumProperty("Mode", GridViewEditingMode.EditFormAndDisplayRow, value); LayoutChanged(); } }
        /// <summary>Whether rows are edited in batches on the client.</summary>
        public bool IsBatchEdit { get { return Mode == GridViewEditingMode.Batch; } }
        public bool IsPopupEditForm { get { return Mode == GridViewEditingMode.PopupEditForm; } }
        public bool IsInline { get { return Mode == GridViewEditingMode.Inline; } }
    }
    /// <summary>A grid popup that shows the customization dialog, with how it adapts to a narrow window.</summary>
    public class GridCustomizationDialogPopupSettings : GridPopupSettingsBase {
        readonly PopupControlAdaptivitySettings settingsAdaptivity = new PopupControlAdaptivitySettings();
        public GridCustomizationDialogPopupSettings(IPropertiesOwner owner) : base(owner) { }
        public PopupControlAdaptivitySettings SettingsAdaptivity { get { return settingsAdaptivity; } }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            GridCustomizationDialogPopupSettings src = source as GridCustomizationDialogPopupSettings;
            if(src != null) SettingsAdaptivity.Assign(src.SettingsAdaptivity);
        }
    }
    public partial class ASPxGridViewPopupControlSettings {
        GridCustomizationDialogPopupSettings customizationDialog;
        public GridCustomizationDialogPopupSettings CustomizationDialog { get { return customizationDialog ?? (customizationDialog = new GridCustomizationDialogPopupSettings(Grid)); } }
    }
    public partial class ASPxGridViewCommandButtonEventArgs {
        /// <summary>The kind of the button (the grid's command).</summary>
        public GridCommandButtonType CommandButtonType { get { return ButtonType; } }
    }
    /// <summary>Which command buttons the command column shows in a row.</summary>
    public partial class GridViewCommandColumn {
        public bool ShowSelectButton { get { return GetBoolProperty("ShowSelectButton", false); } set { SetBoolProperty("ShowSelectButton", false, value); OnColumnChanged(); } }
        public bool ShowEditButton { get { return GetBoolProperty("ShowEditButton", false); } set { SetBoolProperty("ShowEditButton", false, value); OnColumnChanged(); } }
        public bool ShowNewButton { get { return GetBoolProperty("ShowNewButton", false); } set { SetBoolProperty("ShowNewButton", false, value); OnColumnChanged(); } }
        public bool ShowDeleteButton { get { return GetBoolProperty("ShowDeleteButton", false); } set { SetBoolProperty("ShowDeleteButton", false, value); OnColumnChanged(); } }
        public bool ShowSelectCheckbox { get { return GetBoolProperty("ShowSelectCheckbox", false); } set { SetBoolProperty("ShowSelectCheckbox", false, value); OnColumnChanged(); } }
        public bool ShowClearFilterButton { get { return GetBoolProperty("ShowClearFilterButton", false); } set { SetBoolProperty("ShowClearFilterButton", false, value); OnColumnChanged(); } }
        public bool ShowApplyFilterButton { get { return GetBoolProperty("ShowApplyFilterButton", false); } set { SetBoolProperty("ShowApplyFilterButton", false, value); OnColumnChanged(); } }
    }
    public partial class GridViewDataColumnSettings {
        /// <summary>Whether the column's editor shows when a batch edit reaches its cell.</summary>
        public bool ShowEditorInBatchEditMode { get { return GetBoolProperty("ShowEditorInBatchEditMode", true); } set { SetBoolProperty("ShowEditorInBatchEditMode", true, value); } }
    }
    /// <summary>How a toolbar item shows: text, image, or both.</summary>
    public partial class GridToolbarItem {
        public GridToolbarItemDisplayMode DisplayMode { get { return GetEnumProperty("DisplayMode", GridToolbarItemDisplayMode.Default); } set { SetEnumProperty("DisplayMode", GridToolbarItemDisplayMode.Default, value); } }
    }
    /// <summary>The grouping and sorting of a grid view's data: its grouped and sorted columns.</summary>
    public partial class ASPxGridView {
        /// <summary>The data columns the rows are sorted by, in sort order.</summary>
        public List<GridViewColumn> SortedColumns {
            get { return Columns.GetAllColumns().OfType<GridViewDataColumn>().Where(c => c.SortOrder != ColumnSortOrder.None).OrderBy(c => c.SortIndex < 0 ? int.MaxValue : c.SortIndex).Cast<GridViewColumn>().ToList(); }
        }
        /// <summary>Whether all grouped columns show in one merged group row (the behavior settings ask for it).</summary>
        public bool HasMergedGroups { get { return SettingsBehavior.MergeGroupsMode != GridViewMergeGroupsMode.Disabled && ColumnHelper.GroupedColumns.Count > 1; } }
    }
    /// <summary>When a grid view shows its grouped columns in one merged group row.</summary>
    public enum GridViewMergeGroupsMode { Disabled, Always }
    public partial class ASPxGridViewBehaviorSettings {
        public GridViewMergeGroupsMode MergeGroupsMode { get { return GetEnumProperty("MergeGroupsMode", GridViewMergeGroupsMode.Disabled); } set { SetEnumProperty("MergeGroupsMode", GridViewMergeGroupsMode.Disabled, value); } }
    }
    /// <summary>A grid view data column's grouping place (-1: not grouped).</summary>
    public partial class GridViewDataColumn {
        public int GroupIndex { get { return GetIntProperty("GroupIndex", -1); } set { SetIntProperty("GroupIndex", -1, value); OnColumnChanged(); } }
    }
}

namespace DevExpress.Web.Internal {
    public partial class GridColumnHelper {
        /// <summary>The grid view's grouped data columns, by group index.</summary>
        public List<GridViewDataColumn> GroupedColumns {
            get { return AllColumns.OfType<GridViewDataColumn>().Where(c => c.GroupIndex >= 0).OrderBy(c => c.GroupIndex).ToList(); }
        }
    }
}

namespace DevExpress.Web {
    /// <summary>Whether a header filter's list shows its search box.</summary>
    public class GridHeaderFilterListBoxSearchUISettings : PropertiesBase {
        public GridHeaderFilterListBoxSearchUISettings(IPropertiesOwner owner) : base(owner) { }
        public GridHeaderFilterListBoxSearchUIVisibility Visibility { get { return GetEnumProperty("Visibility", GridHeaderFilterListBoxSearchUIVisibility.Default); } set { SetEnumProperty("Visibility", GridHeaderFilterListBoxSearchUIVisibility.Default, value); } }
    }
    public partial class GridDataColumnHeaderFilterSettings {
        GridHeaderFilterListBoxSearchUISettings listBoxSearchUISettings;
        public GridHeaderFilterListBoxSearchUISettings ListBoxSearchUISettings { get { return listBoxSearchUISettings ?? (listBoxSearchUISettings = new GridHeaderFilterListBoxSearchUISettings(Owner)); } }
    }
    /// <summary>A column's data side for the header filter: the grid, the column's header filter settings and mode.</summary>
    public partial class GridDataColumnAdapter {
        /// <summary>The grid the column is in (through its bands for a grid view column).</summary>
        public ASPxGridBase Grid { get { GridViewColumn column = Column as GridViewColumn; return column != null ? column.Grid : Column != null ? Column.OwnerControl as ASPxGridBase : null; } }
        public GridDataColumnHeaderFilterSettings SettingsHeaderFilter {
            get {
                GridViewDataColumn gridColumn = Column as GridViewDataColumn;
                if(gridColumn != null) return gridColumn.SettingsHeaderFilter;
                CardViewColumn cardColumn = Column as CardViewColumn;
                return cardColumn != null ? cardColumn.SettingsHeaderFilter : null;
            }
        }
        public GridHeaderFilterMode HeaderFilterMode { get { GridDataColumnHeaderFilterSettings settings = SettingsHeaderFilter; return settings != null ? settings.Mode : GridHeaderFilterMode.Default; } }
        /// <summary>Whether the header filter's list shows a search box when its settings leave it to the column: yes for a list (not a date range).</summary>
        public bool ShowHeaderFilterListBoxSearchUI { get { GridHeaderFilterMode mode = HeaderFilterMode; return mode != GridHeaderFilterMode.DateRangePicker && mode != GridHeaderFilterMode.DateRangeCalendar; } }
    }
}

namespace DevExpress.Web {
    public partial class ASPxGridView {
        /// <summary>The grid view's state: its columns, toolbars and settings groups keep their changes across postbacks.</summary>
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
                Columns, ToolbarsInternal, Settings, SettingsPager, SettingsEditing, SettingsAdaptivity, SettingsBehavior, SettingsCookies,
                SettingsCommandButton, SettingsPopup, SettingsText, SettingsDataSecurity, SettingsLoadingPanel, EditFormLayoutProperties);
        }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>A column's filter side: its header filter settings and whether the header filter's list shows a search box.</summary>
    public partial interface IDataColumnAdapter {
        GridDataColumnHeaderFilterSettings SettingsHeaderFilter { get; }
        bool ShowHeaderFilterListBoxSearchUI { get; }
    }
}
