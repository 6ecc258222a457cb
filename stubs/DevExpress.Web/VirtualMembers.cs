// Stand-in for the outside web-controls library: the virtual members of its classes that 053's Bootstrap classes override (drafted from the compiler's errors, reviewed; plain bodies).
namespace DevExpress.Web {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	public partial class ASPxCalendar {
		/// <summary>
		/// Each style property here is a plain auto-property that holds null until something sets
		/// it. In the library, style properties such as DisabledStyle return a style object the
		/// control keeps, so they are not null on a new control.
		/// </summary>
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
	}
	public partial class ASPxCardView {
		public virtual AutoBoolean EnablePagingGestures { get; set; }
		protected virtual DevExpress.Web.Internal.IWebGridDataColumn CreateEditColumn(Type dataType) { return new CardViewColumn(); }
		protected virtual DevExpress.Web.Internal.GridColumnCollection CreateColumnCollection() { return new CardViewColumnCollection(this); }
		protected virtual ASPxGridBehaviorSettings CreateBehaviorSettings() { return new ASPxCardViewBehaviorSettings(this); }
		protected virtual ASPxGridEditingSettings CreateSettingsEditing() { return new ASPxCardViewEditingSettings(this); }
		protected virtual ASPxGridCommandButtonSettings CreateCommandButtonSettings() { return new ASPxCardViewCommandButtonSettings(this); }
		protected virtual GridFormLayoutProperties CreateEditFormLayoutProperties() { return new CardViewFormLayoutProperties(this); }
		protected virtual CardViewFormLayoutProperties CreateCardLayoutProperties() { return new CardViewFormLayoutProperties(this); }
		protected virtual ASPxGridPagerSettings CreateSettingsPager() { return new ASPxCardViewPagerSettings(this); }
		protected virtual ASPxGridDataSecuritySettings CreateDataSecuritySettings() { return new ASPxCardViewDataSecuritySettings(this); }
		protected virtual GridToolbarCollection CreateToolbars() { return new GridToolbarCollection(this); }
		protected virtual GridExportHelper CreateExportHelper() { return new CardViewExportHelper(this); }
		protected virtual CardViewFormLayoutProperties CreateDefaultLayoutProperties() { return new CardViewFormLayoutProperties(this); }
		protected virtual CardViewColumnLayoutItem CreateDefaultLayoutItem(CardViewColumn column, DevExpress.Web.Internal.GridUniqueColumnInfo info) { return info != null ? new CardViewColumnLayoutItem() { ColumnName = info.GetUniqueColumnName(column) } : new CardViewColumnLayoutItem(column); }
		protected virtual CardViewCommandLayoutItem CreateDefaultCommandLayoutItem() { return new CardViewCommandLayoutItem(); }
		protected virtual EditModeCommandLayoutItem CreateDefaultEditModeCommandLayoutItem() { return new EditModeCommandLayoutItem(); }
		protected internal virtual void RaiseCardLayoutCreated(ASPxCardViewCardLayoutCreatedEventArgs e) { RaiseEvent(EventCardLayoutCreated, e); }
		protected internal virtual void RaiseCustomColumnDisplayText(ASPxGridColumnDisplayTextEventArgs e) { RaiseEvent(EventCustomColumnDisplayText, e); }
		protected virtual void RaiseCustomUnboundColumnData(ASPxGridColumnDataEventArgs e) { RaiseEvent(EventCustomUnboundColumnData, e); }
		protected internal virtual void RaiseBeforeHeaderFilterFillItems(ASPxGridBeforeHeaderFilterFillItemsEventArgs e) { RaiseEvent(EventBeforeHeaderFilterFillItems, e); }
		protected internal virtual void RaiseHeaderFilterFillItems(ASPxGridHeaderFilterEventArgs e) { RaiseEvent(EventHeaderFilterFillItems, e); }
		protected internal virtual void RaiseCommandButtonInitialize(ASPxGridCommandButtonEventArgs e) { RaiseEvent(EventCommandButtonInitialize, e); }
		protected internal virtual void RaiseCustomButtonInitialize(ASPxGridCustomCommandButtonEventArgs e) { RaiseEvent(EventCustomButtonInitialize, e); }
		protected internal virtual void RaiseEditorInitialize(ASPxGridEditorEventArgs e) { RaiseEvent(EventCellEditorInitialize, e); }
		protected internal virtual void RaiseBeforeColumnSortingGrouping(ASPxGridBeforeColumnGroupingSortingEventArgs e) { RaiseEvent(EventBeforeColumnSortingGrouping, e); }
		protected internal virtual void RaiseCustomColumnSort(GridCustomColumnSortEventArgs e) { RaiseEvent(EventCustomColumnSort, e); }
		protected internal virtual string RaiseSummaryDisplayTextCore(ASPxGridSummaryDisplayTextEventArgs e) { RaiseEvent(EventSummaryDisplayText, e); return e.Text; }
		protected virtual void RaiseToolbarItemClick(ASPxGridToolbarItemClickEventArgs e) { RaiseEvent(EventToolbarItemClick, e); }
		protected internal virtual ASPxGridColumnDisplayTextEventArgs CreateColumnDisplayTextEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int visibleIndex, IValueProvider provider, object value) { return new ASPxCardViewColumnDisplayTextEventArgs(column as CardViewColumn, visibleIndex, value, provider); }
		protected virtual ASPxGridColumnDataEventArgs CreateColumnDataEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int listSourceRowIndex, object value, bool isGetAction) { return new ASPxCardViewColumnDataEventArgs(column as CardViewColumn, listSourceRowIndex, value, isGetAction); }
		protected internal virtual ASPxGridBeforeHeaderFilterFillItemsEventArgs CreateBeforeHeaderFilterFillItemsEventArgs(DevExpress.Web.Internal.IWebGridDataColumnBase column) { return new ASPxCardViewBeforeHeaderFilterFillItemsEventArgs(column as CardViewColumn); }
		protected internal virtual ASPxGridHeaderFilterEventArgs CreateHeaderFilterFillItemsEventArgs(DevExpress.Web.Internal.IWebGridDataColumnBase column, GridHeaderFilterValues values) { return new ASPxCardViewHeaderFilterEventArgs(column as CardViewColumn, values); }
		protected internal virtual ASPxGridEditorEventArgs CreateCellEditorInitializeEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value) { return new ASPxCardViewEditorEventArgs(column as CardViewColumn, visibleIndex, editor, keyValue, value); }
		protected internal virtual ASPxGridBeforeColumnGroupingSortingEventArgs CreateBeforeColumnSortingGroupingEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, DevExpress.Data.ColumnSortOrder sortOrder, int sortIndex, int groupIndex) { return new ASPxCardViewBeforeColumnSortingEventArgs(column as CardViewColumn, sortOrder, sortIndex); }
		protected internal virtual GridCustomColumnSortEventArgs CreateCustomColumnSortEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, object value1, object value2, DevExpress.Data.ColumnSortOrder sortOrder) { return new CardViewCustomColumnSortEventArgs(column as CardViewColumn, value1, value2, sortOrder); }
		protected internal virtual ASPxGridSummaryDisplayTextEventArgs CreateSummaryDisplayTextEventArgs(ASPxSummaryItemBase item, object value, string text, int visibleIndex) { return new ASPxCardViewSummaryDisplayTextEventArgs(this, item as ASPxCardViewSummaryItem, value, text); }
		protected virtual ASPxGridToolbarItemClickEventArgs CreateToolbarItemClickEventArgs(GridToolbarItem item) { return new ASPxGridToolbarItemClickEventArgs(item); }
		/// <summary>The card view makes its client object when the page starts.</summary>
		protected virtual bool HasClientInitialization() { return true; }
		/// <summary>No script runs after the client object is made unless a derived grid gives one.</summary>
		protected internal virtual string GetPostponedStartupScript() { return string.Empty; }
		protected internal virtual bool IsSwipeGesturesEnabled() { return EnablePagingGestures == AutoBoolean.True; }
		protected internal virtual bool IsSwipeGesturesDisabled() { return EnablePagingGestures == AutoBoolean.False; }
		protected virtual DevExpress.Web.Internal.GridBatchEditHelper CreateBatchEditHelper() { return new DevExpress.Web.Internal.GridBatchEditHelper(this); }
		/// <summary>The plain card view draws no header filter popup (no result); a derived grid renders one.</summary>
		protected virtual object FBFilterPopup(string[] args) { return null; }
		/// <summary>What a callback sends back: the card view's children as markup.</summary>
		protected virtual string GetContainerRenderResult() { return RenderUtils.GetControlChildrenRenderResult(this); }
		protected override GridRenderHelper CreateRenderHelper() { return new CardViewRenderHelper(this); }
		protected virtual bool NeedRenderStylesInStartupScript() { return true; }
		protected virtual void SetPageSizeInternal(int newPageSize) { SettingsPager.PageSize = newPageSize; }
	}
	public partial class ASPxCardViewCommandButtonSettings {
		protected virtual GridCommandButtonSettings CreateButtonSettings() { return new GridCommandButtonSettings(Grid); }
		protected virtual GridCommandButtonSettings CreateSearchPanelButtonSettings() { return new GridCommandButtonSettings(Grid); }
	}
	public partial class ASPxCardViewPagerSettings {
		protected virtual CardViewFlowLayoutSettings CreateFlowLayoutSettings() { return new CardViewFlowLayoutSettings(Grid); }
		protected internal virtual int PageSize { get { return SettingsFlowLayout.ItemsPerPage; } set { SettingsFlowLayout.ItemsPerPage = value; } }
	}
	public partial class ASPxCheckBox {
		public virtual bool ReadOnly { get; set; }
		public virtual InternalCheckBoxImageProperties CheckedImage { get; set; }
		public virtual InternalCheckBoxImageProperties UncheckedImage { get; set; }
		public virtual InternalCheckBoxImageProperties GrayedImage { get; set; }
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual EditorDecorationStyle CheckBoxFocusedStyle { get; set; }
		public virtual EditorDecorationStyle CheckBoxStyle { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
		protected internal virtual string GetInputName() { return UniqueID; }
		/// <summary>The check box's input element: its id is the control's id with "_I" (see GetAssociatedControlID).</summary>
		protected internal virtual string GetAssociatedControlIDSuffix() { return "I"; }
	}
	public partial class ASPxComboBox {
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
		protected internal virtual ASPxListBox ListBox { get; set; }
		protected virtual ASPxListBox CreateListBoxControlCore() { return new ASPxListBox(); }
		protected virtual void PrepareDropDownControlHierarchy() { }
		protected virtual Control GetLoadDropDownOnDemandControl() { return ListBox; }
	}
	public partial class ASPxDateEdit {
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
		protected virtual void ClearDropDownControlFields() { }
		protected virtual void PrepareDropDownControlHierarchy() { }
		/// <summary>The plain date editor builds no drop-down calendar of its own (none; CreateChildControls skips it); a derived editor gives its calendar.</summary>
		protected virtual ASPxCalendar GetCalendar() { return null; }
	}
	public partial class ASPxDropDownEdit {
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		public virtual bool Native { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
		protected virtual void PrepareDropDownControlHierarchy() { }
	}
	public partial class ASPxGridView {
		/// <summary>
		/// The event argument factories on this grid ignore all their parameters and return empty
		/// arguments. The library's versions fill in the column, visible index and value that the
		/// public event arguments expose, so a handler here sees none of them.
		/// </summary>
		protected internal virtual GridCustomColumnSortEventArgs CreateCustomColumnSortEventArgs(IWebGridDataColumn column, object value1, object value2, DevExpress.Data.ColumnSortOrder sortOrder) { return new GridCustomColumnSortEventArgs(); }
		protected virtual void RaiseCustomUnboundColumnData(ASPxGridColumnDataEventArgs e) { Delegate handler = Events[EventCustomUnboundColumnData]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected virtual ASPxGridColumnDataEventArgs CreateColumnDataEventArgs(IWebGridDataColumn column, int listSourceRowIndex, object value, bool isGetAction) { return new ASPxGridColumnDataEventArgs(); }
		protected internal virtual void RaiseHeaderFilterFillItems(ASPxGridHeaderFilterEventArgs e) { Delegate handler = Events[EventHeaderFilterFillItems]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual ASPxGridHeaderFilterEventArgs CreateHeaderFilterFillItemsEventArgs(IWebGridDataColumnBase column, GridHeaderFilterValues values) { return new ASPxGridHeaderFilterEventArgs(); }
		protected internal virtual void RaiseEditorInitialize(ASPxGridEditorEventArgs e) { Delegate handler = Events[EventCellEditorInitialize]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual ASPxGridEditorEventArgs CreateCellEditorInitializeEventArgs(IWebGridDataColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value) { return new ASPxGridViewEditorEventArgs(column as GridViewDataColumn, visibleIndex, editor, keyValue, value); }
		protected internal virtual void RaiseCommandButtonInitialize(ASPxGridCommandButtonEventArgs e) { Delegate handler = Events[EventCommandButtonInitialize]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual void RaiseCustomButtonInitialize(ASPxGridCustomCommandButtonEventArgs e) { Delegate handler = Events[EventCustomButtonInitialize]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual void RaiseCustomGroupDisplayText(ASPxGridViewColumnDisplayTextEventArgs e) { Delegate handler = Events[EventCustomGroupDisplayText]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual void RaiseCustomColumnDisplayText(ASPxGridColumnDisplayTextEventArgs e) { Delegate handler = Events[EventCustomColumnDisplayText]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual ASPxGridColumnDisplayTextEventArgs CreateColumnDisplayTextEventArgs(IWebGridDataColumn column, int visibleIndex, IValueProvider provider, object value) { return new ASPxGridColumnDisplayTextEventArgs(); }
		protected internal virtual void RaiseHtmlFooterCellPrepared(GridViewColumn column, int visibleIndex, TableCell cell) { Delegate handler = Events[EventHtmlFooterCellPrepared]; if(handler != null) handler.DynamicInvoke(this, new ASPxGridViewTableFooterCellEventArgs(this, column, visibleIndex, cell)); }
		protected virtual ASPxGridToolbarItemClickEventArgs CreateToolbarItemClickEventArgs(GridToolbarItem item) { return new ASPxGridToolbarItemClickEventArgs(); }
		protected virtual void RaiseToolbarItemClick(ASPxGridToolbarItemClickEventArgs e) { Delegate handler = Events[EventToolbarItemClick]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected virtual ASPxGridViewCustomCellMergeEventArgs CreateCustomCellMergeEventArgs(IWebGridDataColumn column, int prevVisibleIndex, int visibleIndex) { return new ASPxGridViewCustomCellMergeEventArgs(); }
		protected virtual void RaiseCustomCellMerge(EventArgs e) { Delegate handler = Events[EventCustomCellMerge]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual void RaiseProcessColumnAutoFilter(ASPxGridViewAutoFilterEventArgs e) { Delegate handler = Events[EventProcessColumnAutoFilter]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual void RaiseAutoFilterEditorCreate(ASPxGridViewEditorCreateEventArgs e) { Delegate handler = Events[EventAutoFilterCellEditorCreate]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual void RaiseAutoFilterEditorInitialize(ASPxGridViewEditorEventArgs e) { Delegate handler = Events[EventAutoFilterCellEditorInitialize]; if(handler != null) handler.DynamicInvoke(this, e); }
		/// <summary>The grid makes its client object when the page starts.</summary>
		protected virtual bool HasClientInitialization() { return true; }
		/// <summary>No script runs after the client object is made unless a derived grid gives one.</summary>
		protected internal virtual string GetPostponedStartupScript() { return string.Empty; }
		protected internal virtual bool IsSwipeGesturesEnabled() { return EnablePagingGestures == AutoBoolean.True; }
		protected internal virtual bool IsSwipeGesturesDisabled() { return EnablePagingGestures == AutoBoolean.False; }
		protected internal virtual bool IsAdaptivityEnabled() { return IsAdaptivityEnabledCore(); }
		/// <summary>What a callback sends back: the grid's children as markup.</summary>
		protected virtual string GetContainerRenderResult() { return RenderUtils.GetControlChildrenRenderResult(this); }
		protected override GridRenderHelper CreateRenderHelper() { return new DevExpress.Web.Rendering.GridViewRenderHelper(this); }
		protected virtual bool NeedRenderStylesInStartupScript() { return true; }
		/// <summary>The plain grid draws no header filter popup (no result); a derived grid renders one.</summary>
		protected virtual object FBFilterPopup(string[] args) { return null; }
		protected virtual GridBatchEditHelper CreateBatchEditHelper() { return new GridBatchEditHelper(); }
		protected virtual void AssignColumnEditFormSettingsToLayoutItem(ColumnLayoutItem layoutItem, GridViewEditFormLayoutItem item, int colCount) { }
		public virtual AutoBoolean EnablePagingGestures { get; set; }
		public virtual int FixedColumnCount { get; set; }
		public virtual string SummaryText { get; set; }
		protected virtual GridColumnCollection CreateColumnCollection() { return new GridColumnCollection(); }
		protected virtual IWebGridDataColumn CreateEditColumn(Type dataType) { return new GridViewDataColumn(); }
		protected virtual GridToolbarCollection CreateToolbars() { return new GridToolbarCollection(); }
		protected virtual GridViewTemplates CreateTemplates() { return new GridViewTemplates(this); }
		protected virtual ASPxGridViewAdaptivitySettings CreateAdaptivitySettings() { return new ASPxGridViewAdaptivitySettings(this); }
		protected virtual ASPxGridBehaviorSettings CreateBehaviorSettings() { return new ASPxGridBehaviorSettings(this); }
		protected virtual ASPxGridEditingSettings CreateSettingsEditing() { return new ASPxGridEditingSettings(this); }
		protected virtual ASPxGridCookiesSettings CreateCookiesSettings() { return new ASPxGridCookiesSettings(this); }
		protected virtual ASPxGridCommandButtonSettings CreateCommandButtonSettings() { return new ASPxGridCommandButtonSettings(this); }
		protected virtual GridFormLayoutProperties CreateEditFormLayoutProperties() { return new GridFormLayoutProperties(this); }
		protected virtual ASPxGridPagerSettings CreateSettingsPager() { return new ASPxGridPagerSettings(this); }
		protected virtual List<List<GridViewEditFormLayoutItem>> CreateLayout() { return new GridViewEditFormLayout(this).Layout; }
		protected virtual ASPxGridDataSecuritySettings CreateDataSecuritySettings() { return new ASPxGridDataSecuritySettings(this); }
		protected virtual GridViewFormLayoutProperties CreateDefaultLayoutProperties() { return new GridViewFormLayoutProperties(this); }
		protected virtual GridViewFormLayoutProperties CreateDefaultAdaptiveLayoutProperties() { return new GridViewFormLayoutProperties(this); }
		protected virtual GridViewColumnLayoutItem CreateDefaultLayoutItem(GridViewColumn column, GridUniqueColumnInfo info) { return new GridViewColumnLayoutItem(); }
		protected virtual EditModeCommandLayoutItem CreateDefaultEditModeCommandLayoutItem(int colCount, Unit width) { return new EditModeCommandLayoutItem(); }
		protected internal virtual void RaiseBeforeColumnSortingGrouping(ASPxGridBeforeColumnGroupingSortingEventArgs e) { Delegate handler = Events[EventBeforeColumnSortingGrouping]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual ASPxGridBeforeColumnGroupingSortingEventArgs CreateBeforeColumnSortingGroupingEventArgs(IWebGridDataColumn column, DevExpress.Data.ColumnSortOrder sortOrder, int sortIndex, int groupIndex) { return new ASPxGridBeforeColumnGroupingSortingEventArgs(); }
		protected internal virtual void RaiseBeforeHeaderFilterFillItems(ASPxGridBeforeHeaderFilterFillItemsEventArgs e) { Delegate handler = Events[EventBeforeHeaderFilterFillItems]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual ASPxGridBeforeHeaderFilterFillItemsEventArgs CreateBeforeHeaderFilterFillItemsEventArgs(IWebGridDataColumnBase column) { return new ASPxGridBeforeHeaderFilterFillItemsEventArgs(); }
		protected internal virtual void RaiseCustomColumnSort(GridCustomColumnSortEventArgs e) { Delegate handler = Events[EventCustomColumnSort]; if(handler != null) handler.DynamicInvoke(this, e); }
		protected internal virtual void RaiseCustomColumnGroup(GridCustomColumnSortEventArgs e) { Delegate handler = Events[EventCustomColumnGroup]; if(handler != null) handler.DynamicInvoke(this, e); }
	}
	public partial class ASPxGridViewAdaptivitySettings {
		protected virtual GridViewFormLayoutProperties CreateEditFormLayoutProperties() { return new GridViewFormLayoutProperties(Owner); }
	}
	public partial class ASPxGridViewEditingSettings {
		public virtual int EditFormColumnCount { get; set; }
		/// <summary>Two columns of editors when EditFormColumnCount is not set (the edit form layout's own fallback).</summary>
		protected virtual int GetDefaultEditFormColumnCount() { return 2; }
		protected virtual GridBatchEditSettings CreateBatchEditSettings() { return new GridBatchEditSettings(); }
	}
	public partial class ASPxGridViewPagerSettings : ASPxGridPagerSettings {
		public ASPxGridViewPagerSettings() { }
		public ASPxGridViewPagerSettings(IPropertiesOwner owner) : base(owner) { }
	}
	public partial class ASPxGridViewTemplateReplacement {
		protected virtual string OutOfTemplateExceptionMessage { get; set; }
		protected virtual string InvalidReplacementTypeExceptionMessage { get; set; }
		protected virtual void CreateEditorsTable(bool renderUpdateCancelButtons) { }
		protected virtual void CreateUpdateButton() { }
		protected virtual void CreateCancelButton() { }
	}
	public partial class ASPxListBox {
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		protected internal virtual void ValidateProperties() { }
		protected virtual ListBoxProperties CreatePropertiesCore() { return new ListBoxProperties(); }
		public virtual void RegisterEditorIncludeScripts() { }
		protected virtual void GetCreateClientObjectStateStyleProperties(IDictionary properties) { }
		/// <summary>The list box keeps its client state in step with the server unless a derived list box says not.</summary>
		protected virtual bool GetClientSyncEnabledDefaultValue() { return true; }
	}
	public partial class ASPxNavBar {
		protected virtual NavBarItems CreateNavBarItems() { return new NavBarItems(); }
		protected virtual NavBarGroupCollection CreateGroupsCollection() { return new NavBarGroupCollection(); }
		/// <summary>
		/// Handlers attached to the navigation bar's events are not called here, because these On
		/// methods have empty bodies. In the library, OnItemClick, OnItemDataBound and the others
		/// raise the matching public events.
		/// </summary>
		protected virtual void OnItemClick(NavBarItemEventArgs e) { }
		protected virtual void OnExpandedChanged(NavBarGroupEventArgs e) { }
		protected virtual void OnExpandedChanging(ref NavBarGroupCancelEventArgs e) { }
		protected virtual void OnHeaderClick(ref NavBarGroupCancelEventArgs e) { }
		protected virtual void OnGroupCommand(NavBarGroupCommandEventArgs e) { }
		protected virtual void OnItemCommand(NavBarItemCommandEventArgs e) { }
		protected virtual void OnItemDataBound(NavBarItemEventArgs e) { }
		protected virtual void OnGroupDataBound(NavBarGroupEventArgs e) { }
		protected virtual NavBarGroupDataFields CreateGroupDataFields() { return new NavBarGroupDataFields(); }
		protected virtual void DataBindGroupProperties(NavBarGroup group, object groupObject) { }
		protected virtual NavBarItemDataFields GreateItemDataFields() { return new NavBarItemDataFields(this); }
		protected virtual void DataBindItemProperties(NavBarItem item, object itemObject) { }
		protected virtual NavBarItem CreateNavBarItem() { return new NavBarItem(); }
		protected virtual NavBarGroup CreateNavBarGroup() { return new NavBarGroup(); }
		public virtual bool EnableAnimation { get; set; }
	}
	public partial class ASPxPopupControl {
		/// <summary>The popup builds its content when the page initializes (a derived popup may wait).</summary>
		protected virtual bool NeedCreateHierarchyOnInit() { return true; }
		/// <summary>The popup binds its content containers as it makes them (a derived popup may bind later).</summary>
		protected virtual bool BindContainersOnCreate() { return true; }
	}
	public partial class ASPxRadioButton {
	}
	public partial class ASPxRadioButtonList {
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
		protected virtual ASPxCheckBox CreateItemControlCore(int index, ListEditItem item) { return new ASPxCheckBox(); }
		protected virtual DevExpress.Web.Internal.ItemsControl<ListEditItem> GetCreateControl() { return new DevExpress.Web.Internal.ItemsControl<ListEditItem>(GetItemsList(), RepeatColumns, RepeatDirection, RepeatLayout); }
	}
	public partial class ASPxSpinEdit {
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
	}
	public partial class ASPxTimeEdit {
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle InvalidStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
	}
	public partial class ASPxTokenBox {
		protected virtual void RaiseCustomTokenAddedCore(IEnumerable<string> customTokens) { }
	}
	public partial class ASPxTreeView {
		protected virtual TreeViewDataMediator CreateRealModeDataMediator() { return new TreeViewDataMediator(); }
		protected virtual TreeViewDataMediator CreateVirtualModeDataMediator() { return new TreeViewDataMediator(); }
		/// <summary>
		/// These tree view On methods have empty bodies, so NodeClick, ExpandedChanged,
		/// NodeDataBound and the other events reach no handler. In the library, these methods raise
		/// the matching public events.
		/// </summary>
		protected internal virtual void OnNodeClick(TreeViewNodeEventArgs e) { }
		protected internal virtual void OnExpandedChanging(TreeViewNodeCancelEventArgs e) { }
		protected internal virtual void OnExpandedChanged(TreeViewNodeEventArgs e) { }
		protected internal virtual void OnNodeDataBound(TreeViewNodeEventArgs e) { }
		protected internal virtual void OnVirtualModeCreateChildren(ref TreeViewVirtualModeCreateChildrenEventArgs e) { }
		protected virtual void OnNodeCommand(TreeViewNodeCommandEventArgs e) { }
	}
	public partial class ASPxWebControl {
		protected virtual void ClearControlFields() { }
		protected virtual void PrepareControlHierarchy() { }
	}
	public partial class ButtonEditProperties {
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		protected virtual TextEditHelpTextSettings CreateHelpTextSettings() { return new TextEditHelpTextSettings(this); }
		protected virtual EditButtonCollection CreateButtons() { return new EditButtonCollection(); }
	}
	public partial class CalendarProperties {
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
	}
	public partial class CalendarViewTable {
		protected virtual void CreateControlHierarchy() { }
		protected virtual void PrepareControlHierarchy() { }
	}
	public partial class CardViewColumn {
		public virtual CardViewHeaderStyle HeaderStyle { get; set; }
		protected virtual Func<GridDataColumnAdapter, GridDataColumnSettings> CreateSettings() { return a => new CardViewDataColumnSettings(a); }
		protected virtual Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings> CreateSettingsHeaderFilter() { return a => new CardViewDataColumnHeaderFilterSettings(a); }
		protected virtual EditPropertiesBase CreateEditProperties() { return new EditPropertiesBase(this); }
		/// <summary>No design surface runs here: the column offers no design-time items (none).</summary>
		protected virtual IList GetDesignTimeItems() { return null; }
		/// <summary>A plain column exports its values as they are: no fixed export type (none); an edit column names its own.</summary>
		protected virtual Type GetXlsExportDataType() { return null; }
		public virtual EditPropertiesBase PropertiesEdit { get; set; }
	}
	public partial class CardViewColumnDateRangeCalendarSettings {
		protected virtual CalendarProperties CreateProperties() { return new CalendarProperties(); }
	}
	public partial class CardViewColumnDateRangePickerSettings {
		protected virtual DateEditProperties CreateProperties() { return new DateEditProperties(); }
	}
	public partial class CardViewCommandLayoutItem {
		protected virtual CardViewCustomCommandButtonCollection CreateCustomButtons() { return new CardViewCustomCommandButtonCollection(this); }
	}
	public partial class CardViewExportHelper {
	}
	public partial class CardViewFormLayoutProperties {
		public virtual Unit NestedControlWidth { get; set; }
		public virtual bool AlignItemCaptions { get; set; }
		public virtual int LeftAndRightCaptionsWidth { get; set; }
	}
	public partial class CardViewRenderHelper {
		protected virtual EditorsFactory CreateEditorsFactory() { return new EditorsFactory(); }
		protected internal virtual bool NeedWrapHiglightTextInSpan { get; set; }
		/// <summary>Found search text is shown in HTML's highlight element ({0}: the text).</summary>
		protected virtual string CreateHighlightHTMLFormat() { return "<mark>{0}</mark>"; }
		public virtual void ApplyEditorSettings(ASPxEditBase baseEditor, IWebGridDataColumn column) { }
		/// <summary>An editor fills its cell's height when the cell spans more than one row.</summary>
		protected virtual bool RequireFullEditorHeight(ASPxEditBase editor, int parentRowSpan) { return parentRowSpan > 1; }
		/// <summary>An editor fills its cell's width inside a form layout.</summary>
		protected virtual bool RequireFullEditorWidth(ASPxEditBase editor, bool insideFormLayout) { return insideFormLayout; }
		public virtual ASPxWebControlBase CreateHeaderFilterContainer(IWebGridDataColumn column, bool includeFilteredOut) { return new ASPxWebControlBase(); }
		protected virtual System.Web.UI.Control CreateDataCellDisplayControl(IWebGridDataColumn column, int visibleIndex, IValueProvider row) { return new System.Web.UI.LiteralControl(GetDisplayText(column, visibleIndex, row)); }
	}
	public partial class CheckBoxProperties {
		public virtual InternalCheckBoxImageProperties DisplayImageChecked { get; set; }
		public virtual InternalCheckBoxImageProperties DisplayImageUnchecked { get; set; }
		public virtual InternalCheckBoxImageProperties DisplayImageGrayed { get; set; }
		public virtual EditorDecorationStyle CheckBoxFocusedStyle { get; set; }
		public virtual EditorDecorationStyle CheckBoxStyle { get; set; }
	}
	public partial class ComboBoxListBoxProperties {
	}
	public partial class ComboBoxProperties {
		protected virtual void OnDropDownStyleChanged() { }
		public virtual Unit DisplayImageSpacing { get; set; }
		protected virtual ComboBoxListBoxProperties CreateListBoxProperties() { return new ComboBoxListBoxProperties(this); }
		protected virtual EditorsFactory CreateEditorsFactory() { return new EditorsFactory(); }
	}
	public partial class DateEditProperties {
		protected virtual DateEditCalendarProperties CreateCalendarProperties() { return new DateEditCalendarProperties(this); }
		protected virtual DateEditTimeSectionProperties CreateTimeSectionProperties() { return new DateEditTimeSectionProperties(this); }
	}
	public partial class DateEditTimeEditProperties {
	}
	public partial class DateEditTimeSectionProperties {
		protected virtual DateEditTimeEditProperties CreateTimeEditProperties() { return new DateEditTimeEditProperties(Owner); }
	}
	public partial class DropDownEditProperties {
		protected virtual DropDownButton CreateDropDownButton() { return new DropDownButton(); }
	}
	public partial class EditorsFactory {
		public virtual CheckEditDisplayControl CreateCheckEditDisplayControl(CreateDisplayControlArgs args, CheckBoxProperties properties) { return new CheckEditDisplayControl(properties, args); }
		public virtual HyperLinkDisplayControl CreateHyperLinkDisplayControl(CreateDisplayControlArgs args, HyperLinkProperties properties) { return new HyperLinkDisplayControl(); }
		public virtual ListEditDisplayControl CreateListEditDisplayControl() { return new ListEditDisplayControl(); }
		public virtual ASPxTextBox CreateTextBox() { return new ASPxTextBox(); }
		public virtual ASPxCheckBox CreateCheckBox() { return new ASPxCheckBox(); }
		public virtual ASPxComboBox CreateComboBox() { return new ASPxComboBox(); }
		public virtual ASPxDropDownEdit CreateDropDownEdit() { return new ASPxDropDownEdit(); }
		public virtual ASPxButtonEdit CreateButtonEdit() { return new ASPxButtonEdit(); }
		public virtual ASPxMemo CreateMemo() { return new ASPxMemo(); }
		public virtual ASPxDateEdit CreateDateEdit() { return new ASPxDateEdit(); }
		public virtual ASPxProgressBar CreateProgressBarDisplayControl(CreateDisplayControlArgs args) { return new ASPxProgressBar(); }
		public virtual ASPxSpinEdit CreateSpinEdit() { return new ASPxSpinEdit(); }
		public virtual ASPxBinaryImage CreateBinaryImage() { return new ASPxBinaryImage(); }
		public virtual ASPxImage CreateImage() { return new ASPxImage(); }
		public virtual ASPxTokenBox CreateTokenBox() { return new ASPxTokenBox(); }
		public virtual ASPxTimeEdit CreateTimeEdit() { return new ASPxTimeEdit(); }
		public virtual ImageDisplayControl CreateBinaryImageDisplayControl(CreateDisplayControlArgs args, BinaryImageEditProperties properties) { return new ImageDisplayControl(); }
	}
	public partial class GridColumnEditFormSettings {
	}
	public partial class GridHtmlSummaryPanel {
		protected virtual AppearanceStyle PanelStyle { get; set; }
		protected virtual AppearanceStyle ItemStyle { get; set; }
	}
	public partial class GridToolbar {
		protected virtual GridToolbarItem CreateRootItem() { return new GridToolbarItem(); }
	}
	public partial class GridToolbarItem {
		protected virtual object DefaultCommand { get; set; }
		protected virtual GridToolbarHelperBase ToolbarHelper { get; set; }
	}
	public partial class GridViewBandColumn {
		protected virtual GridViewColumnCollection CreateColumnCollection() { return new GridViewColumnCollection(this); }
		public virtual GridViewHeaderStyle HeaderStyle { get; set; }
		public virtual GridViewCellStyle CellStyle { get; set; }
		public virtual GridViewExportAppearance ExportCellStyle { get; set; }
	}
	public partial class GridViewCommandColumn {
		public virtual GridViewHeaderStyle HeaderStyle { get; set; }
		public virtual GridViewCellStyle CellStyle { get; set; }
		public virtual GridViewExportAppearance ExportCellStyle { get; set; }
		protected virtual GridViewCommandColumnCustomButtonCollection CreateCustomButtonsCollection() { return new GridViewCommandColumnCustomButtonCollection(); }
		protected virtual GridViewColumnCollection CreateColumnCollection() { return new GridViewColumnCollection(this); }
	}
	public partial class GridViewCommandColumnCustomButton {
		/// <summary>The button's text, or its id when it has no text.</summary>
		protected internal virtual string GetText() { return string.IsNullOrEmpty(Text) ? ID : Text; }
	}
	public partial class GridViewDataColumn {
		public virtual EditPropertiesBase PropertiesEdit { get; set; }
		public virtual GridViewHeaderStyle HeaderStyle { get; set; }
		public virtual GridViewCellStyle CellStyle { get; set; }
		public virtual GridViewExportAppearance ExportCellStyle { get; set; }
		protected virtual GridColumnEditFormSettings CreateEditFormSettings() { return new GridColumnEditFormSettings(this); }
		protected virtual Func<GridDataColumnAdapter, GridDataColumnSettings> CreateSettings() { return a => new GridViewDataColumnSettings(a); }
		protected virtual Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings> CreateSettingsHeaderFilter() { return a => new GridViewDataColumnHeaderFilterSettings(a); }
		protected virtual GridViewColumnCollection CreateColumnCollection() { return new GridViewColumnCollection(this); }
		protected virtual EditPropertiesBase CreateEditProperties() { return new EditPropertiesBase(this); }
	}
	public partial class GridViewEditFormLayout {
		/// <summary>The layout columns a column's editor takes: its edit form ColumnSpan, else one.</summary>
		protected virtual int GetColSpan(GridViewDataColumn column) { return column.EditFormSettings.ColumnSpan > 0 ? column.EditFormSettings.ColumnSpan : 1; }
		public virtual void BuildLayout() { }
	}
	public partial class GridViewFilterHelper {
		protected internal virtual void SetAccessibilityEditorDescription(AutoFilterCondition condition, ASPxEditBase editor, string columnHeaderCaption) { }
		protected virtual ASPxGridEditorCreateEventArgs CreateEditorCreateArgs(IWebGridDataColumnBase column, EditPropertiesBase prop, object value) { return new ASPxGridEditorCreateEventArgs(prop, value); }
		protected virtual ASPxGridEditorEventArgs CreateEditorEventArgs(IWebGridDataColumnBase column, ASPxEditBase editor, object value) { return new ASPxGridEditorEventArgs(editor, value); }
	}
	public partial class GridViewFormLayoutProperties {
		public virtual bool AlignItemCaptions { get; set; }
		public virtual int LeftAndRightCaptionsWidth { get; set; }
		public virtual Unit NestedControlWidth { get; set; }
	}
	public partial class GridViewToolbarHelper {
	}
	public partial class InternalTableRow {
		protected virtual void CreateControlHierarchy() { }
		protected virtual void PrepareControlHierarchy() { }
	}
	public partial class ListBoxItemsSerializingHelper {
		protected virtual void AdjustItemsRange(ListEditItemCollection items, ref int beginIndex, ref int endIndex) { }
		/// <summary>What the client gets of an item: its value, its text (or one text per column), its image, whether it is selected, and its template's markup.</summary>
		protected virtual IDictionary GetItemClientProperties(ListEditItem item, bool needSelection, bool isNative, bool hasColumns, bool imageColumnExists, bool isItemTextCellPreparedAssigned, bool isAnyColumnHasTemplate, ITemplate itemTemplate, bool isItemRowPreparedAssigned, List<ListBoxColumn> ensuredColumns, Page page) {
			var properties = new Dictionary<string, object>();
			properties["value"] = item.Value;
			if(hasColumns && ensuredColumns != null) {
				var texts = new List<string>();
				foreach(ListBoxColumn column in ensuredColumns)
					texts.Add(ListEditRenderUtils.PrepareItemText(item.GetFieldValue(column.FieldName), false));
				properties["texts"] = texts;
			}
			else
				properties["text"] = item.Text;
			if(imageColumnExists && !isNative) properties["image"] = item.ImageUrl;
			if(needSelection && item.Selected) properties["selected"] = true;
			if(itemTemplate != null) properties["template"] = GetItemTemplateRenderResult(item, itemTemplate);
			return properties;
		}
		protected virtual ListEditItem CreateListItem() { return new ListEditItem(); }
		protected virtual string GetItemTemplateRenderResult(ListEditItem item) { return GetItemTemplateRenderResult(item, item != null ? item.TextTemplate : null); }
	}
	public partial class ListBoxProperties {
		protected virtual ListEditItemCollection CreateListEditItemCollection(bool withOwner) { return new ListEditItemCollection(); }
		protected virtual ListBoxColumnCollection CreateColumns() { return new ListBoxColumnCollection(this); }
		protected virtual EditorsFactory CreateEditorsFactory() { return new EditorsFactory(); }
		internal virtual ListBoxItemsSerializingHelper CreateSerializingHelper() { return new ListBoxItemsSerializingHelper(this); }
		protected virtual DataSecurityMode GetDefaultDataSecurityMode() { return DataSecurityMode.Default; }
		protected virtual void CheckRowsValue(int value) { }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
	}
	public partial class MemoProperties {
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		protected virtual TextEditHelpTextSettings CreateHelpTextSettings() { return new TextEditHelpTextSettings(this); }
	}
	public partial class NavBarGroup {
		protected virtual NavBarItemCollection CreateItemsCollection() { return new NavBarItemCollection(); }
	}
	public partial class NavBarGroupDataFields {
		protected internal virtual void SpecifyDataFields() { }
	}
	public partial class NavBarItemDataFields {
		protected internal virtual void SpecifyDataFields() { }
	}
	public partial class PagerSettingsEx {
		protected virtual AllButtonProperties CreateAllButtonProperties(IPropertiesOwner owner) { return new AllButtonProperties(owner); }
		protected virtual FirstButtonProperties CreateFirstButtonProperties(IPropertiesOwner owner) { return new FirstButtonProperties(owner); }
		protected virtual LastButtonProperties CreateLastButtonProperties(IPropertiesOwner owner) { return new LastButtonProperties(owner); }
		protected virtual NextButtonProperties CreateNextButtonProperties(IPropertiesOwner owner) { return new NextButtonProperties(owner); }
		protected virtual PrevButtonProperties CreatePrevButtonProperties(IPropertiesOwner owner) { return new PrevButtonProperties(owner); }
		protected virtual PageSizeItemSettings CreatePageSizeItemSettings(IPropertiesOwner owner) { return new PageSizeItemSettings(owner); }
	}
	public partial class ProgressBarProperties {
		protected virtual EditorsFactory CreateEditorsFactory() { return new EditorsFactory(); }
	}
	public partial class RadioButtonProperties {
	}
	public partial class RealModeTreeViewDataMediator {
		protected virtual TreeViewNode CreateRootNode() { return new TreeViewNode(); }
		protected virtual void DataBindPropertiesToDataObjectProperties(TreeViewNode node, object dataObject) { }
	}
	public partial class SpinEditProperties {
		protected virtual SpinButtons CreateSpinButtons() { return new SpinButtons(); }
	}
	public partial class TimeEditProperties {
		protected virtual SpinButtons CreateSpinButtons() { return new SpinButtons(); }
	}
	public partial class TokenBoxClientSideEvents {
	}
	public partial class TokenBoxProperties {
		public override Unit DisplayImageSpacing { get; set; }
		protected virtual TokenCollection CreateTokens() { return new TokenCollection(); }
		protected override TextEditHelpTextSettings CreateHelpTextSettings() { return new TextEditHelpTextSettings(this); }
		protected override EditButtonCollection CreateButtons() { return new EditButtonCollection(); }
		protected override DropDownButton CreateDropDownButton() { return new DropDownButton(); }
		protected override ComboBoxListBoxProperties CreateListBoxProperties() { return new ComboBoxListBoxProperties(this); }
		protected override EditorsFactory CreateEditorsFactory() { return new EditorsFactory(); }
		protected internal override DropDownStyle DropDownStyleInternal { get; set; }
		protected override void OnDropDownStyleChanged() { }
		public override bool EnableFocusedStyle { get; set; }
		public override EditorDecorationStyle FocusedStyle { get; set; }
		public override EditorDecorationStyle NullTextStyle { get; set; }
	}
	public partial class TokenCollectionConverter {
		protected virtual TokenCollection CreateEmptyTokenCollection() { return new TokenCollection(); }
	}
	public partial class TreeViewNode {
		protected virtual TreeViewNodeCollection CreateNodesCollection() { return new TreeViewNodeCollection(); }
		/// <summary>
		/// Checked and CheckState are two separate auto-properties here, so setting Checked leaves
		/// CheckState unchanged. In the library, a node's CheckState follows its Checked value.
		/// </summary>
		public virtual bool Checked { get; set; }
		public virtual CheckState CheckState { get; internal set; }
	}
	public partial class TreeViewNodeCollection {
		protected virtual TreeViewNode CreateNewNode(string text, string name, string iconCssClass, string navigateUrl, string target) { return new TreeViewNode(); }
		protected virtual Type[] GetKnownTypes() { return new[] { typeof(TreeViewNode) }; }
	}
	public partial class TreeViewVirtualModeCreateChildrenEventArgs {
		protected internal virtual IList<TreeViewNode> GetChildren() { return Children; }
	}
	public partial class VirtualModeTreeViewDataMediator {
		protected virtual TreeViewNode CreateRootNode() { return new TreeViewNode(); }
	}
}
namespace DevExpress.Web.Internal {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	public partial class CheckEditDisplayControl {
		protected virtual Control CreateInternalCheckboxControl() { return new Control(); }
	}
	public partial class ItemsControl<T> {
		/// <summary>The items sit in one root element (TagKey).</summary>
		protected override bool HasRootTag() { return true; }
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		/// <summary>One control per item (CreateItemControl), kept by index.</summary>
		protected override void CreateControlHierarchy() {
			ItemControls = new Dictionary<int, Control>();
			for(int i = 0; i < Items.Count; i++) {
				Control control = CreateItemControl(i, Items[i]);
				if(control == null) continue;
				ItemControls[i] = control;
				Controls.Add(control);
			}
		}
		protected override void PrepareControlHierarchy() {
			if(ItemControls == null) return;
			foreach(KeyValuePair<int, Control> pair in ItemControls)
				PrepareItemControl(pair.Value, pair.Key, Items[pair.Key]);
		}
		/// <summary>An item control needs no preparing beyond its own; a derived control styles it.</summary>
		protected virtual void PrepareItemControl(Control control, int index, T item) { }
	}
}
namespace DevExpress.Web.Rendering {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	public partial class GridViewRenderHelper {
		/// <summary>The plain customization dialog gives its check boxes no extra client properties (none); a derived helper may.</summary>
		public virtual List<object> GetCustDialogCheckBoxProperties() { return null; }
		protected virtual EditorsFactory CreateEditorsFactory() { return new EditorsFactory(); }
		protected internal virtual bool NeedWrapHiglightTextInSpan { get; set; }
		public virtual bool RequireRenderContextMenu { get; set; }
		protected virtual TableCell CreateContentCell(System.Web.UI.WebControls.TableRow row, GridViewColumn column, int index, int visibleRowIndex) { return new TableCell(); }
		protected virtual TableCell CreateInlineEditorCell(GridViewColumn column, int index, int visibleRowIndex) { return new TableCell(); }
		public virtual void ApplyEditorSettings(ASPxEditBase baseEditor, IWebGridDataColumn column) { }
		/// <summary>An editor fills its cell's height when the cell spans more than one row.</summary>
		protected virtual bool RequireFullEditorHeight(ASPxEditBase editor, int parentRowSpan) { return parentRowSpan > 1; }
		/// <summary>An editor fills its cell's width inside a form layout.</summary>
		protected virtual bool RequireFullEditorWidth(ASPxEditBase editor, bool insideFormLayout) { return insideFormLayout; }
		public virtual ASPxWebControlBase CreateHeaderFilterContainer(IWebGridDataColumn column, bool includeFilteredOut) { return new ASPxWebControlBase(); }
		protected virtual TableCell CreateGridTableCell(bool removeLeftBorder, bool removeRightBorder) { return new TableCell(); }
		protected virtual TableCell CreateTemplateCell(System.Web.UI.WebControls.TableRow row, int spanCount) { return new TableCell(); }
		/// <summary>Found search text is shown in HTML's highlight element ({0}: the text).</summary>
		protected virtual string CreateHighlightHTMLFormat() { return "<mark>{0}</mark>"; }
		protected internal virtual EditPropertiesBase CreatePropertiesByDataType(Type type) { return new EditPropertiesBase(); }
		protected internal virtual EditPropertiesBase CreateProperties(string editType) { return new EditPropertiesBase(); }
		protected virtual Control CreateDataCellDisplayControl(IWebGridDataColumn column, int visibleIndex, IValueProvider row) { return new Control(); }
	}
}
namespace DevExpress.Web {
	using System;
	using System.Collections.Specialized;
	using System.Web;
	using System.Web.UI;
	using DevExpress.Data.Filtering;
	using DevExpress.Web.Internal;

	public partial class CardViewRenderHelper {
		/// <summary>The card view lays its cards out as a table unless a derived helper says otherwise.</summary>
		public virtual Layout LayoutMode { get { return Layout.Table; } }
		/// <summary>The plain helper draws no command button control of its own; a derived helper makes one.</summary>
	}
	public partial class ListBoxItemsSerializingHelper {
		/// <summary>The markup an item's template gives, rendered into a string (empty without a template).</summary>
		protected virtual string GetItemTemplateRenderResult(ListEditItem item, ITemplate template) {
			if(template == null) return string.Empty;
			var container = new System.Web.UI.WebControls.PlaceHolder();
			template.InstantiateIn(container);
			using(var writer = new System.IO.StringWriter()) {
				using(var html = new HtmlTextWriter(writer)) container.RenderControl(html);
				return writer.ToString();
			}
		}
	}
	public partial class ListBoxProperties {
		/// <summary>Puts an item's value and text into the values a data source update takes.</summary>
		protected virtual void InitializeValuesDictionary(ListEditItem item, OrderedDictionary values) {
			if(item == null || values == null) return;
			values["Value"] = item.Value;
			values["Text"] = item.Text;
		}
	}
	public partial class RealModeTreeViewDataMediator {
		/// <summary>The plain mediator takes nothing from a site map node; a derived mediator copies what its nodes show.</summary>
		protected virtual void DataBindPropertiesToSiteMapNode(TreeViewNode node, SiteMapNode siteMapNode) { }
	}
	public partial class GridViewFilterHelper {
		/// <summary>The arguments of a column's auto-filter event: the criteria made from the typed value.</summary>
		protected virtual GridAutoFilterEventArgs CreateCriteriaArgs(IWebGridDataColumnBase column, CriteriaOperator criteria, string value, GridViewAutoFilterEventKind kind) { return new GridAutoFilterEventArgs(criteria, kind, value); }
	}
}
