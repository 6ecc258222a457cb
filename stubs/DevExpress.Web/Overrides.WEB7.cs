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
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
	}
	public partial class ASPxCardView {
		public virtual AutoBoolean EnablePagingGestures { get; set; }
		protected virtual DevExpress.Web.Internal.IWebGridDataColumn CreateEditColumn(Type dataType) { return default(DevExpress.Web.Internal.IWebGridDataColumn); }
		protected virtual DevExpress.Web.Internal.GridColumnCollection CreateColumnCollection() { return default(DevExpress.Web.Internal.GridColumnCollection); }
		protected virtual ASPxGridSettings CreateGridSettings() { return default(ASPxGridSettings); }
		protected virtual ASPxGridBehaviorSettings CreateBehaviorSettings() { return default(ASPxGridBehaviorSettings); }
		protected virtual ASPxGridEditingSettings CreateSettingsEditing() { return default(ASPxGridEditingSettings); }
		protected virtual ASPxGridCommandButtonSettings CreateCommandButtonSettings() { return default(ASPxGridCommandButtonSettings); }
		protected virtual GridFormLayoutProperties CreateEditFormLayoutProperties() { return default(GridFormLayoutProperties); }
		protected virtual CardViewFormLayoutProperties CreateCardLayoutProperties() { return default(CardViewFormLayoutProperties); }
		protected virtual ASPxGridPagerSettings CreateSettingsPager() { return default(ASPxGridPagerSettings); }
		protected virtual ASPxGridPopupControlSettings CreatePopupSettings() { return default(ASPxGridPopupControlSettings); }
		protected virtual ASPxGridTextSettings CreateSettingsText() { return default(ASPxGridTextSettings); }
		protected virtual ASPxGridDataSecuritySettings CreateDataSecuritySettings() { return default(ASPxGridDataSecuritySettings); }
		protected virtual GridToolbarCollection CreateToolbars() { return default(GridToolbarCollection); }
		protected virtual DevExpress.Web.Internal.GridToolbarHelper CreateToolbarHelper() { return default(DevExpress.Web.Internal.GridToolbarHelper); }
		protected virtual GridExportHelper CreateExportHelper() { return default(GridExportHelper); }
		protected virtual CardViewFormLayoutProperties CreateDefaultLayoutProperties() { return default(CardViewFormLayoutProperties); }
		protected virtual CardViewColumnLayoutItem CreateDefaultLayoutItem(CardViewColumn column, DevExpress.Web.Internal.GridUniqueColumnInfo info) { return default(CardViewColumnLayoutItem); }
		protected virtual CardViewCommandLayoutItem CreateDefaultCommandLayoutItem() { return default(CardViewCommandLayoutItem); }
		protected virtual EditModeCommandLayoutItem CreateDefaultEditModeCommandLayoutItem() { return default(EditModeCommandLayoutItem); }
		protected internal virtual void RaiseCardLayoutCreated(ASPxCardViewCardLayoutCreatedEventArgs e) { }
		protected internal virtual void RaiseCustomColumnDisplayText(ASPxGridColumnDisplayTextEventArgs e) { }
		protected virtual void RaiseCustomUnboundColumnData(ASPxGridColumnDataEventArgs e) { }
		protected internal virtual void RaiseBeforeHeaderFilterFillItems(ASPxGridBeforeHeaderFilterFillItemsEventArgs e) { }
		protected internal virtual void RaiseHeaderFilterFillItems(ASPxGridHeaderFilterEventArgs e) { }
		protected internal virtual void RaiseCommandButtonInitialize(ASPxGridCommandButtonEventArgs e) { }
		protected internal virtual void RaiseCustomButtonInitialize(ASPxGridCustomCommandButtonEventArgs e) { }
		protected internal virtual void RaiseEditorInitialize(ASPxGridEditorEventArgs e) { }
		protected internal virtual void RaiseBeforeColumnSortingGrouping(ASPxGridBeforeColumnGroupingSortingEventArgs e) { }
		protected internal virtual void RaiseCustomColumnSort(GridCustomColumnSortEventArgs e) { }
		protected internal virtual string RaiseSummaryDisplayTextCore(ASPxGridSummaryDisplayTextEventArgs e) { return default(string); }
		protected virtual void RaiseToolbarItemClick(ASPxGridToolbarItemClickEventArgs e) { }
		protected internal virtual ASPxGridColumnDisplayTextEventArgs CreateColumnDisplayTextEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int visibleIndex, IValueProvider provider, object value) { return default(ASPxGridColumnDisplayTextEventArgs); }
		protected virtual ASPxGridColumnDataEventArgs CreateColumnDataEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int listSourceRowIndex, object value, bool isGetAction) { return default(ASPxGridColumnDataEventArgs); }
		protected internal virtual ASPxGridBeforeHeaderFilterFillItemsEventArgs CreateBeforeHeaderFilterFillItemsEventArgs(DevExpress.Web.Internal.IWebGridDataColumnBase column) { return default(ASPxGridBeforeHeaderFilterFillItemsEventArgs); }
		protected internal virtual ASPxGridHeaderFilterEventArgs CreateHeaderFilterFillItemsEventArgs(DevExpress.Web.Internal.IWebGridDataColumnBase column, GridHeaderFilterValues values) { return default(ASPxGridHeaderFilterEventArgs); }
		protected internal virtual ASPxGridEditorEventArgs CreateCellEditorInitializeEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value) { return default(ASPxGridEditorEventArgs); }
		protected internal virtual ASPxGridBeforeColumnGroupingSortingEventArgs CreateBeforeColumnSortingGroupingEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, DevExpress.Data.ColumnSortOrder sortOrder, int sortIndex, int groupIndex) { return default(ASPxGridBeforeColumnGroupingSortingEventArgs); }
		protected internal virtual GridCustomColumnSortEventArgs CreateCustomColumnSortEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, object value1, object value2, DevExpress.Data.ColumnSortOrder sortOrder) { return default(GridCustomColumnSortEventArgs); }
		protected internal virtual ASPxGridSummaryDisplayTextEventArgs CreateSummaryDisplayTextEventArgs(ASPxSummaryItemBase item, object value, string text, int visibleIndex) { return default(ASPxGridSummaryDisplayTextEventArgs); }
		protected virtual ASPxGridToolbarItemClickEventArgs CreateToolbarItemClickEventArgs(GridToolbarItem item) { return default(ASPxGridToolbarItemClickEventArgs); }
		protected virtual bool HasClientInitialization() { return default(bool); }
		protected internal virtual string GetPostponedStartupScript() { return default(string); }
		protected internal virtual bool IsSwipeGesturesEnabled() { return default(bool); }
		protected internal virtual bool IsSwipeGesturesDisabled() { return default(bool); }
		protected virtual DevExpress.Web.Internal.GridBatchEditHelper CreateBatchEditHelper() { return default(DevExpress.Web.Internal.GridBatchEditHelper); }
		protected virtual object FBFilterPopup(string[] args) { return default(object); }
		protected internal virtual ASPxPagerBase CreatePagerControl(string id) { return default(ASPxPagerBase); }
		protected virtual string GetContainerRenderResult() { return default(string); }
		protected virtual GridRenderHelper CreateRenderHelper() { return default(GridRenderHelper); }
		protected virtual bool NeedRenderStylesInStartupScript() { return default(bool); }
		protected virtual void SetPageSizeInternal(int newPageSize) { }
	}
	public partial class ASPxCardViewCommandButtonSettings {
		protected virtual GridCommandButtonSettings CreateButtonSettings() { return default(GridCommandButtonSettings); }
		protected virtual GridCommandButtonSettings CreateSearchPanelButtonSettings() { return default(GridCommandButtonSettings); }
	}
	public partial class ASPxCardViewPagerSettings {
		protected virtual CardViewFlowLayoutSettings CreateFlowLayoutSettings() { return default(CardViewFlowLayoutSettings); }
		protected internal virtual int PageSize { get; set; }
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
		protected internal virtual string GetInputName() { return default(string); }
		protected internal virtual string GetAssociatedControlIDSuffix() { return default(string); }
	}
	public partial class ASPxComboBox {
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
		protected internal virtual ASPxListBox ListBox { get; set; }
		protected virtual ASPxListBox CreateListBoxControlCore() { return default(ASPxListBox); }
		protected virtual void PrepareDropDownControlHierarchy() { }
		protected virtual Control GetLoadDropDownOnDemandControl() { return default(Control); }
	}
	public partial class ASPxDateEdit {
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
		protected virtual void ClearDropDownControlFields() { }
		protected virtual void PrepareDropDownControlHierarchy() { }
		protected virtual ASPxCalendar GetCalendar() { return default(ASPxCalendar); }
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
		protected internal virtual GridCustomColumnSortEventArgs CreateCustomColumnSortEventArgs(IWebGridDataColumn column, object value1, object value2, DevExpress.Data.ColumnSortOrder sortOrder) { return default(GridCustomColumnSortEventArgs); }
		protected virtual void RaiseCustomUnboundColumnData(ASPxGridColumnDataEventArgs e) { }
		protected virtual ASPxGridColumnDataEventArgs CreateColumnDataEventArgs(IWebGridDataColumn column, int listSourceRowIndex, object value, bool isGetAction) { return default(ASPxGridColumnDataEventArgs); }
		protected internal virtual void RaiseHeaderFilterFillItems(ASPxGridHeaderFilterEventArgs e) { }
		protected internal virtual ASPxGridHeaderFilterEventArgs CreateHeaderFilterFillItemsEventArgs(IWebGridDataColumnBase column, GridHeaderFilterValues values) { return default(ASPxGridHeaderFilterEventArgs); }
		protected internal virtual void RaiseEditorInitialize(ASPxGridEditorEventArgs e) { }
		protected internal virtual ASPxGridEditorEventArgs CreateCellEditorInitializeEventArgs(IWebGridDataColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value) { return default(ASPxGridEditorEventArgs); }
		protected internal virtual void RaiseCommandButtonInitialize(ASPxGridCommandButtonEventArgs e) { }
		protected internal virtual void RaiseCustomButtonInitialize(ASPxGridCustomCommandButtonEventArgs e) { }
		protected internal virtual void RaiseCustomGroupDisplayText(ASPxGridViewColumnDisplayTextEventArgs e) { }
		protected internal virtual void RaiseCustomColumnDisplayText(ASPxGridColumnDisplayTextEventArgs e) { }
		protected internal virtual ASPxGridColumnDisplayTextEventArgs CreateColumnDisplayTextEventArgs(IWebGridDataColumn column, int visibleIndex, IValueProvider provider, object value) { return default(ASPxGridColumnDisplayTextEventArgs); }
		protected internal virtual void RaiseHtmlFooterCellPrepared(GridViewColumn column, int visibleIndex, TableCell cell) { }
		protected virtual ASPxGridToolbarItemClickEventArgs CreateToolbarItemClickEventArgs(GridToolbarItem item) { return default(ASPxGridToolbarItemClickEventArgs); }
		protected virtual void RaiseToolbarItemClick(ASPxGridToolbarItemClickEventArgs e) { }
		protected virtual ASPxGridViewCustomCellMergeEventArgs CreateCustomCellMergeEventArgs(IWebGridDataColumn column, int prevVisibleIndex, int visibleIndex) { return default(ASPxGridViewCustomCellMergeEventArgs); }
		protected virtual void RaiseCustomCellMerge(EventArgs e) { }
		protected internal virtual void RaiseProcessColumnAutoFilter(ASPxGridViewAutoFilterEventArgs e) { }
		protected internal virtual void RaiseAutoFilterEditorCreate(ASPxGridViewEditorCreateEventArgs e) { }
		protected internal virtual void RaiseAutoFilterEditorInitialize(ASPxGridViewEditorEventArgs e) { }
		protected virtual bool HasClientInitialization() { return default(bool); }
		protected internal virtual string GetPostponedStartupScript() { return default(string); }
		protected internal virtual bool IsSwipeGesturesEnabled() { return default(bool); }
		protected internal virtual bool IsSwipeGesturesDisabled() { return default(bool); }
		protected internal virtual bool IsAdaptivityEnabled() { return default(bool); }
		protected internal virtual ASPxPagerBase CreatePagerControl(string id) { return default(ASPxPagerBase); }
		protected virtual string GetContainerRenderResult() { return default(string); }
		protected virtual GridRenderHelper CreateRenderHelper() { return default(GridRenderHelper); }
		protected virtual GridFilterHelper CreateFilterHelper() { return default(GridFilterHelper); }
		protected virtual bool NeedRenderStylesInStartupScript() { return default(bool); }
		protected virtual object FBFilterPopup(string[] args) { return default(object); }
		protected virtual GridBatchEditHelper CreateBatchEditHelper() { return default(GridBatchEditHelper); }
		protected virtual void AssignColumnEditFormSettingsToLayoutItem(ColumnLayoutItem layoutItem, GridViewEditFormLayoutItem item, int colCount) { }
		public virtual AutoBoolean EnablePagingGestures { get; set; }
		public virtual int FixedColumnCount { get; set; }
		public virtual string SummaryText { get; set; }
		protected virtual GridColumnCollection CreateColumnCollection() { return default(GridColumnCollection); }
		protected virtual IWebGridDataColumn CreateEditColumn(Type dataType) { return default(IWebGridDataColumn); }
		protected virtual GridToolbarCollection CreateToolbars() { return default(GridToolbarCollection); }
		protected virtual GridToolbarHelper CreateToolbarHelper() { return default(GridToolbarHelper); }
		protected virtual GridViewTemplates CreateTemplates() { return default(GridViewTemplates); }
		protected virtual ASPxGridSettings CreateGridSettings() { return default(ASPxGridSettings); }
		protected virtual ASPxGridViewAdaptivitySettings CreateAdaptivitySettings() { return default(ASPxGridViewAdaptivitySettings); }
		protected virtual ASPxGridBehaviorSettings CreateBehaviorSettings() { return default(ASPxGridBehaviorSettings); }
		protected virtual ASPxGridEditingSettings CreateSettingsEditing() { return default(ASPxGridEditingSettings); }
		protected virtual ASPxGridCookiesSettings CreateCookiesSettings() { return default(ASPxGridCookiesSettings); }
		protected virtual ASPxGridCommandButtonSettings CreateCommandButtonSettings() { return default(ASPxGridCommandButtonSettings); }
		protected virtual GridFormLayoutProperties CreateEditFormLayoutProperties() { return default(GridFormLayoutProperties); }
		protected virtual ASPxGridPagerSettings CreateSettingsPager() { return default(ASPxGridPagerSettings); }
		protected virtual ASPxGridPopupControlSettings CreatePopupSettings() { return default(ASPxGridPopupControlSettings); }
		protected virtual ASPxGridTextSettings CreateSettingsText() { return default(ASPxGridTextSettings); }
		protected virtual List<List<GridViewEditFormLayoutItem>> CreateLayout() { return default(List<List<GridViewEditFormLayoutItem>>); }
		protected virtual ASPxGridDataSecuritySettings CreateDataSecuritySettings() { return default(ASPxGridDataSecuritySettings); }
		protected virtual GridViewFormLayoutProperties CreateDefaultLayoutProperties() { return default(GridViewFormLayoutProperties); }
		protected virtual GridViewFormLayoutProperties CreateDefaultAdaptiveLayoutProperties() { return default(GridViewFormLayoutProperties); }
		protected virtual GridViewColumnLayoutItem CreateDefaultLayoutItem(GridViewColumn column, GridUniqueColumnInfo info) { return default(GridViewColumnLayoutItem); }
		protected virtual EditModeCommandLayoutItem CreateDefaultEditModeCommandLayoutItem(int colCount, Unit width) { return default(EditModeCommandLayoutItem); }
		protected internal virtual void RaiseBeforeColumnSortingGrouping(ASPxGridBeforeColumnGroupingSortingEventArgs e) { }
		protected internal virtual ASPxGridBeforeColumnGroupingSortingEventArgs CreateBeforeColumnSortingGroupingEventArgs(IWebGridDataColumn column, DevExpress.Data.ColumnSortOrder sortOrder, int sortIndex, int groupIndex) { return default(ASPxGridBeforeColumnGroupingSortingEventArgs); }
		protected internal virtual void RaiseBeforeHeaderFilterFillItems(ASPxGridBeforeHeaderFilterFillItemsEventArgs e) { }
		protected internal virtual ASPxGridBeforeHeaderFilterFillItemsEventArgs CreateBeforeHeaderFilterFillItemsEventArgs(IWebGridDataColumnBase column) { return default(ASPxGridBeforeHeaderFilterFillItemsEventArgs); }
		protected internal virtual void RaiseCustomColumnSort(GridCustomColumnSortEventArgs e) { }
		protected internal virtual void RaiseCustomColumnGroup(GridCustomColumnSortEventArgs e) { }
	}
	public partial class ASPxGridViewAdaptivitySettings {
		protected virtual GridViewFormLayoutProperties CreateEditFormLayoutProperties() { return default(GridViewFormLayoutProperties); }
	}
	public partial class ASPxGridViewEditingSettings {
		public virtual int EditFormColumnCount { get; set; }
		protected virtual int GetDefaultEditFormColumnCount() { return default(int); }
		protected virtual GridBatchEditSettings CreateBatchEditSettings() { return default(GridBatchEditSettings); }
	}
	public partial class ASPxGridViewPagerSettings {
		public virtual string CurrentPageNumberFormat { get; set; }
		public virtual bool ShowDefaultImages { get; set; }
		public virtual bool ShowSeparators { get; set; }
		protected virtual AllButtonProperties CreateAllButtonProperties(IPropertiesOwner owner) { return default(AllButtonProperties); }
		protected virtual FirstButtonProperties CreateFirstButtonProperties(IPropertiesOwner owner) { return default(FirstButtonProperties); }
		protected virtual LastButtonProperties CreateLastButtonProperties(IPropertiesOwner owner) { return default(LastButtonProperties); }
		protected virtual NextButtonProperties CreateNextButtonProperties(IPropertiesOwner owner) { return default(NextButtonProperties); }
		protected virtual PrevButtonProperties CreatePrevButtonProperties(IPropertiesOwner owner) { return default(PrevButtonProperties); }
		protected virtual PageSizeItemSettings CreatePageSizeItemSettings(IPropertiesOwner owner) { return default(PageSizeItemSettings); }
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
		protected virtual ListBoxProperties CreatePropertiesCore() { return default(ListBoxProperties); }
		public virtual void RegisterEditorIncludeScripts() { }
		protected virtual void GetCreateClientObjectStateStyleProperties(IDictionary properties) { }
		protected virtual bool GetClientSyncEnabledDefaultValue() { return default(bool); }
	}
	public partial class ASPxNavBar {
		protected virtual NavBarItems CreateNavBarItems() { return default(NavBarItems); }
		protected virtual NavBarGroupCollection CreateGroupsCollection() { return default(NavBarGroupCollection); }
		protected virtual void OnItemClick(NavBarItemEventArgs e) { }
		protected virtual void OnExpandedChanged(NavBarGroupEventArgs e) { }
		protected virtual void OnExpandedChanging(ref NavBarGroupCancelEventArgs e) { }
		protected virtual void OnHeaderClick(ref NavBarGroupCancelEventArgs e) { }
		protected virtual void OnGroupCommand(NavBarGroupCommandEventArgs e) { }
		protected virtual void OnItemCommand(NavBarItemCommandEventArgs e) { }
		protected virtual void OnItemDataBound(NavBarItemEventArgs e) { }
		protected virtual void OnGroupDataBound(NavBarGroupEventArgs e) { }
		protected virtual NavBarGroupDataFields CreateGroupDataFields() { return default(NavBarGroupDataFields); }
		protected virtual void DataBindGroupProperties(NavBarGroup group, object groupObject) { }
		protected virtual NavBarItemDataFields GreateItemDataFields() { return default(NavBarItemDataFields); }
		protected virtual void DataBindItemProperties(NavBarItem item, object itemObject) { }
		protected virtual NavBarItem CreateNavBarItem() { return default(NavBarItem); }
		protected virtual NavBarGroup CreateNavBarGroup() { return default(NavBarGroup); }
		public virtual bool EnableAnimation { get; set; }
	}
	public partial class ASPxPopupControl {
		protected virtual bool NeedCreateHierarchyOnInit() { return default(bool); }
		protected virtual bool BindContainersOnCreate() { return default(bool); }
	}
	public partial class ASPxRadioButton {
	}
	public partial class ASPxRadioButtonList {
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual DisabledStyle DisabledStyle { get; set; }
		public virtual void RegisterEditorIncludeScripts() { }
		protected virtual ASPxCheckBox CreateItemControlCore(int index, ListEditItem item) { return default(ASPxCheckBox); }
		protected virtual DevExpress.Web.Internal.ItemsControl<ListEditItem> GetCreateControl() { return default(DevExpress.Web.Internal.ItemsControl<ListEditItem>); }
	}
	public partial class ASPxSchedulerAppointmentDragToolTipControl {
		protected virtual void ClearControlFields() { }
		protected virtual void CreateControlHierarchy() { }
		protected virtual void PrepareControlHierarchy() { }
		public virtual void RegisterStyleSheets() { }
		protected virtual string GetClientObjectClassName() { return default(string); }
		protected virtual void RegisterIncludeScripts() { }
	}
	public partial class ASPxSchedulerAppointmentToolTipControl {
		protected virtual void ClearControlFields() { }
		protected virtual void CreateControlHierarchy() { }
		protected virtual void PrepareControlHierarchy() { }
		protected virtual string GetClientObjectClassName() { return default(string); }
		public virtual void RegisterStyleSheets() { }
		protected virtual void RegisterIncludeScripts() { }
		protected virtual void GetCreateClientObjectProperties(IDictionary properties) { }
	}
	public partial class ASPxSchedulerSelectionToolTtipControl {
		protected virtual void CreateControlHierarchy() { }
		protected virtual void PrepareControlHierarchy() { }
		protected virtual string GetClientObjectClassName() { return default(string); }
		public virtual void RegisterStyleSheets() { }
		protected virtual void RegisterIncludeScripts() { }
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
		protected virtual TreeViewDataMediator CreateRealModeDataMediator() { return default(TreeViewDataMediator); }
		protected virtual TreeViewDataMediator CreateVirtualModeDataMediator() { return default(TreeViewDataMediator); }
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
	public partial class AllButtonProperties {
		public virtual ImagePropertiesEx Image { get; set; }
		public virtual ImagePosition ImagePosition { get; set; }
		public virtual bool ShowDefaultText { get; set; }
	}
	public partial class ButtonEditProperties {
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
		protected virtual TextEditHelpTextSettings CreateHelpTextSettings() { return new TextEditHelpTextSettings(this); }
		protected virtual EditButtonCollection CreateButtons() { return new EditButtonCollection(); }
		protected virtual ClearButton CreateClearButton() { return new ClearButton(); }
	}
	public partial class CalendarDayCell {
		protected virtual void CreateControlHierarchy() { }
		protected virtual InternalHyperLink CreateHyperlink() { return default(InternalHyperLink); }
		protected virtual void PrepareControlHierarchy() { }
		protected virtual void ApplyMergedStyle() { }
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
		protected virtual Func<GridDataColumnAdapter, GridDataColumnSettings> CreateSettings() { return default(Func<GridDataColumnAdapter, GridDataColumnSettings>); }
		protected virtual Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings> CreateSettingsHeaderFilter() { return default(Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings>); }
		protected virtual EditPropertiesBase CreateEditProperties() { return default(EditPropertiesBase); }
		protected virtual IList GetDesignTimeItems() { return default(IList); }
		protected virtual Type GetXlsExportDataType() { return default(Type); }
		public virtual EditPropertiesBase PropertiesEdit { get; set; }
	}
	public partial class CardViewColumnCollection {
		protected virtual Type GetKnownType() { return default(Type); }
	}
	public partial class CardViewColumnDateRangeCalendarSettings {
		protected virtual CalendarProperties CreateProperties() { return default(CalendarProperties); }
	}
	public partial class CardViewColumnDateRangePickerSettings {
		protected virtual DateEditProperties CreateProperties() { return default(DateEditProperties); }
	}
	public partial class CardViewCommandLayoutItem {
		protected virtual CardViewCustomCommandButtonCollection CreateCustomButtons() { return default(CardViewCustomCommandButtonCollection); }
	}
	public partial class CardViewDataColumnHeaderFilterSettings {
		protected virtual GridColumnDateRangeCalendarSettings CreateCalendarSettings() { return default(GridColumnDateRangeCalendarSettings); }
		protected virtual GridColumnDateRangePickerSettings CreateDateRangePickerSettings() { return default(GridColumnDateRangePickerSettings); }
	}
	public partial class CardViewExportHelper {
	}
	public partial class CardViewFormLayoutProperties {
		public virtual Unit NestedControlWidth { get; set; }
		public virtual bool AlignItemCaptions { get; set; }
		public virtual int LeftAndRightCaptionsWidth { get; set; }
	}
	public partial class CardViewRenderHelper {
		protected internal virtual ASPxGridCommandButtonEventArgs CreateGridCommandButtonEventArgs(object buttonOwner, GridCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles style, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderType) { return default(ASPxGridCommandButtonEventArgs); }
		protected virtual EditorsFactory CreateEditorsFactory() { return default(EditorsFactory); }
		protected internal virtual bool NeedWrapHiglightTextInSpan { get; set; }
		protected virtual string CreateHighlightHTMLFormat() { return default(string); }
		public virtual void ApplyEditorSettings(ASPxEditBase baseEditor, IWebGridDataColumn column) { }
		protected virtual bool RequireFullEditorHeight(ASPxEditBase editor, int parentRowSpan) { return default(bool); }
		protected virtual bool RequireFullEditorWidth(ASPxEditBase editor, bool insideFormLayout) { return default(bool); }
		public virtual ASPxWebControlBase CreateHeaderFilterContainer(IWebGridDataColumn column, bool includeFilteredOut) { return default(ASPxWebControlBase); }
		protected virtual System.Web.UI.Control CreateDataCellDisplayControl(IWebGridDataColumn column, int visibleIndex, IValueProvider row) { return default(System.Web.UI.Control); }
	}
	public partial class CardViewToolbarHelper {
		public virtual System.Web.UI.Control FindControlInToolbarItem(string id, GridToolbarItem item) { return default(System.Web.UI.Control); }
		public virtual void SetPredefinedItemsCheckedState(MenuItemCollection menuItems) { }
		protected virtual void RegisterItemSettings(Object command, Action<GridToolbarItemSettingsAccessor> config) { }
		protected virtual ImagePropertiesBase GetImageProperties(string imageName) { return default(ImagePropertiesBase); }
		protected virtual string GetText(MenuItem item, GridToolbarItemSettingsAccessor itemSettings) { return default(string); }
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
		protected virtual ComboBoxListBoxProperties CreateListBoxProperties() { return default(ComboBoxListBoxProperties); }
		protected virtual EditorsFactory CreateEditorsFactory() { return default(EditorsFactory); }
	}
	public partial class DateEditCalendarProperties {
		protected virtual CalendarFastNavProperties CreateFastNavProperties() { return default(CalendarFastNavProperties); }
		protected virtual ValidationSettings CreateValidationSettings() { return default(ValidationSettings); }
		protected virtual CaptionSettingsBase CreateCaptionSettings() { return default(CaptionSettingsBase); }
		protected virtual CalendarAdaptivitySettings CreateCalendarAdaptivitySettings() { return default(CalendarAdaptivitySettings); }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
	}
	public partial class DateEditProperties {
		protected virtual DateEditCalendarProperties CreateCalendarProperties() { return default(DateEditCalendarProperties); }
		protected virtual DateEditTimeSectionProperties CreateTimeSectionProperties() { return default(DateEditTimeSectionProperties); }
	}
	public partial class DateEditTimeEditProperties {
	}
	public partial class DateEditTimeSectionProperties {
		protected virtual DateEditTimeEditProperties CreateTimeEditProperties() { return default(DateEditTimeEditProperties); }
	}
	public partial class DropDownEditProperties {
		protected virtual DropDownButton CreateDropDownButton() { return default(DropDownButton); }
	}
	public partial class EditorsFactory {
		public virtual CheckEditDisplayControl CreateCheckEditDisplayControl(CreateDisplayControlArgs args, CheckBoxProperties properties) { return default(CheckEditDisplayControl); }
		public virtual HyperLinkDisplayControl CreateHyperLinkDisplayControl(CreateDisplayControlArgs args, HyperLinkProperties properties) { return default(HyperLinkDisplayControl); }
		public virtual ListEditDisplayControl CreateListEditDisplayControl() { return default(ListEditDisplayControl); }
		public virtual ASPxTextBox CreateTextBox() { return default(ASPxTextBox); }
		public virtual ASPxCheckBox CreateCheckBox() { return default(ASPxCheckBox); }
		public virtual ASPxComboBox CreateComboBox() { return default(ASPxComboBox); }
		public virtual ASPxDropDownEdit CreateDropDownEdit() { return default(ASPxDropDownEdit); }
		public virtual ASPxButtonEdit CreateButtonEdit() { return default(ASPxButtonEdit); }
		public virtual ASPxMemo CreateMemo() { return default(ASPxMemo); }
		public virtual ASPxDateEdit CreateDateEdit() { return default(ASPxDateEdit); }
		public virtual ASPxProgressBar CreateProgressBarDisplayControl(CreateDisplayControlArgs args) { return default(ASPxProgressBar); }
		public virtual ASPxSpinEdit CreateSpinEdit() { return default(ASPxSpinEdit); }
		public virtual ASPxBinaryImage CreateBinaryImage() { return default(ASPxBinaryImage); }
		public virtual ASPxImage CreateImage() { return default(ASPxImage); }
		public virtual ASPxTokenBox CreateTokenBox() { return default(ASPxTokenBox); }
		public virtual ASPxTimeEdit CreateTimeEdit() { return default(ASPxTimeEdit); }
		public virtual ImageDisplayControl CreateBinaryImageDisplayControl(CreateDisplayControlArgs args, BinaryImageEditProperties properties) { return default(ImageDisplayControl); }
	}
	public partial class FirstButtonProperties {
		public virtual ImagePropertiesEx Image { get; set; }
		public virtual ImagePosition ImagePosition { get; set; }
		public virtual bool ShowDefaultText { get; set; }
	}
	public partial class GridColumnEditFormSettings {
	}
	public partial class GridHtmlSummaryPanel {
		protected virtual AppearanceStyle PanelStyle { get; set; }
		protected virtual AppearanceStyle ItemStyle { get; set; }
		protected virtual void PrepareControlHierarchy() { }
	}
	public partial class GridToolbar {
		protected virtual GridToolbarItem CreateRootItem() { return default(GridToolbarItem); }
	}
	public partial class GridToolbarItem {
		protected virtual object DefaultCommand { get; set; }
		protected virtual GridToolbarHelperBase ToolbarHelper { get; set; }
	}
	public partial class GridViewBandColumn {
		public virtual void Assign(CollectionItem source) { }
		protected virtual GridViewColumnCollection CreateColumnCollection() { return default(GridViewColumnCollection); }
		public virtual GridViewHeaderStyle HeaderStyle { get; set; }
		public virtual GridViewCellStyle CellStyle { get; set; }
		public virtual GridViewExportAppearance ExportCellStyle { get; set; }
	}
	public partial class GridViewCommandColumn {
		public virtual GridViewHeaderStyle HeaderStyle { get; set; }
		public virtual GridViewCellStyle CellStyle { get; set; }
		public virtual GridViewExportAppearance ExportCellStyle { get; set; }
		protected virtual GridViewCommandColumnCustomButtonCollection CreateCustomButtonsCollection() { return default(GridViewCommandColumnCustomButtonCollection); }
		protected virtual GridViewColumnCollection CreateColumnCollection() { return default(GridViewColumnCollection); }
	}
	public partial class GridViewCommandColumnCustomButton {
		protected internal virtual string GetText() { return default(string); }
	}
	public partial class GridViewDataColumn {
		public virtual EditPropertiesBase PropertiesEdit { get; set; }
		public virtual GridViewHeaderStyle HeaderStyle { get; set; }
		public virtual GridViewCellStyle CellStyle { get; set; }
		public virtual GridViewExportAppearance ExportCellStyle { get; set; }
		protected virtual GridColumnEditFormSettings CreateEditFormSettings() { return default(GridColumnEditFormSettings); }
		protected virtual Func<GridDataColumnAdapter, GridDataColumnSettings> CreateSettings() { return default(Func<GridDataColumnAdapter, GridDataColumnSettings>); }
		protected virtual Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings> CreateSettingsHeaderFilter() { return default(Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings>); }
		protected virtual GridViewColumnCollection CreateColumnCollection() { return default(GridViewColumnCollection); }
		protected virtual EditPropertiesBase CreateEditProperties() { return default(EditPropertiesBase); }
	}
	public partial class GridViewDataColumnHeaderFilterSettings {
		protected virtual GridColumnDateRangeCalendarSettings CreateCalendarSettings() { return default(GridColumnDateRangeCalendarSettings); }
		protected virtual GridColumnDateRangePickerSettings CreateDateRangePickerSettings() { return default(GridColumnDateRangePickerSettings); }
	}
	public partial class GridViewEditFormLayout {
		protected virtual int GetColSpan(GridViewDataColumn column) { return default(int); }
		public virtual void BuildLayout() { }
	}
	public partial class GridViewFilterHelper {
		protected virtual void SetupFilterEditor(ASPxEditBase editor) { }
		protected internal virtual void SetAccessibilityEditorDescription(AutoFilterCondition condition, ASPxEditBase editor, string columnHeaderCaption) { }
		protected virtual ASPxGridEditorCreateEventArgs CreateEditorCreateArgs(IWebGridDataColumnBase column, EditPropertiesBase prop, object value) { return default(ASPxGridEditorCreateEventArgs); }
		protected virtual ASPxGridEditorEventArgs CreateEditorEventArgs(IWebGridDataColumnBase column, ASPxEditBase editor, object value) { return default(ASPxGridEditorEventArgs); }
	}
	public partial class GridViewFormLayoutProperties {
		public virtual bool AlignItemCaptions { get; set; }
		public virtual int LeftAndRightCaptionsWidth { get; set; }
		public virtual Unit NestedControlWidth { get; set; }
	}
	public partial class GridViewToolbarHelper {
		public virtual Control FindControlInToolbarItem(string id, GridToolbarItem item) { return default(Control); }
		public virtual void SetPredefinedItemsCheckedState(MenuItemCollection menuItems) { }
		protected virtual void RegisterItemSettings(object command, System.Action<GridToolbarItemSettingsAccessor> config) { }
		protected virtual ImagePropertiesBase GetImageProperties(string imageName) { return default(ImagePropertiesBase); }
		protected virtual string GetText(MenuItem item, GridToolbarItemSettingsAccessor itemSettings) { return default(string); }
	}
	public partial class InternalTableRow {
		protected virtual void CreateControlHierarchy() { }
		protected virtual void PrepareControlHierarchy() { }
	}
	public partial class LastButtonProperties {
		public virtual ImagePropertiesEx Image { get; set; }
		public virtual ImagePosition ImagePosition { get; set; }
		public virtual bool ShowDefaultText { get; set; }
	}
	public partial class ListBoxItemsSerializingHelper {
		protected virtual void AdjustItemsRange(ListEditItemCollection items, ref int beginIndex, ref int endIndex) { }
		protected virtual IDictionary GetItemClientProperties(ListEditItem item, bool needSelection, bool isNative, bool hasColumns, bool imageColumnExists, bool isItemTextCellPreparedAssigned, bool isAnyColumnHasTemplate, ITemplate itemTemplate, bool isItemRowPreparedAssigned, List<ListBoxColumn> ensuredColumns, Page page) { return default(IDictionary); }
		protected virtual ListEditItem CreateListItem() { return default(ListEditItem); }
		protected virtual string GetItemTemplateRenderResult(ListEditItem item) { return default(string); }
	}
	public partial class ListBoxProperties {
		protected virtual ListEditItemCollection CreateListEditItemCollection(bool withOwner) { return default(ListEditItemCollection); }
		protected virtual ListBoxColumnCollection CreateColumns() { return default(ListBoxColumnCollection); }
		protected virtual EditorsFactory CreateEditorsFactory() { return default(EditorsFactory); }
		internal virtual ListBoxItemsSerializingHelper CreateSerializingHelper() { return default(ListBoxItemsSerializingHelper); }
		protected virtual DataSecurityMode GetDefaultDataSecurityMode() { return default(DataSecurityMode); }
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
		protected virtual NavBarItemCollection CreateItemsCollection() { return default(NavBarItemCollection); }
	}
	public partial class NavBarGroupDataFields {
		protected internal virtual void SpecifyDataFields() { }
	}
	public partial class NavBarItemDataFields {
		protected internal virtual void SpecifyDataFields() { }
	}
	public partial class NextButtonProperties {
		public virtual ImagePropertiesEx Image { get; set; }
		public virtual ImagePosition ImagePosition { get; set; }
		public virtual bool ShowDefaultText { get; set; }
	}
	public partial class PagerSettingsEx {
		public virtual string CurrentPageNumberFormat { get; set; }
		public virtual bool ShowDefaultImages { get; set; }
		public virtual bool ShowSeparators { get; set; }
		protected virtual AllButtonProperties CreateAllButtonProperties(IPropertiesOwner owner) { return default(AllButtonProperties); }
		protected virtual FirstButtonProperties CreateFirstButtonProperties(IPropertiesOwner owner) { return default(FirstButtonProperties); }
		protected virtual LastButtonProperties CreateLastButtonProperties(IPropertiesOwner owner) { return default(LastButtonProperties); }
		protected virtual NextButtonProperties CreateNextButtonProperties(IPropertiesOwner owner) { return default(NextButtonProperties); }
		protected virtual PrevButtonProperties CreatePrevButtonProperties(IPropertiesOwner owner) { return default(PrevButtonProperties); }
		protected virtual PageSizeItemSettings CreatePageSizeItemSettings(IPropertiesOwner owner) { return default(PageSizeItemSettings); }
	}
	public partial class PrevButtonProperties {
		public virtual ImagePropertiesEx Image { get; set; }
		public virtual ImagePosition ImagePosition { get; set; }
		public virtual bool ShowDefaultText { get; set; }
	}
	public partial class ProgressBarProperties {
		protected virtual EditorsFactory CreateEditorsFactory() { return default(EditorsFactory); }
	}
	public partial class RadioButtonProperties {
	}
	public partial class RealModeTreeViewDataMediator {
		protected virtual TreeViewNode CreateRootNode() { return default(TreeViewNode); }
		protected virtual void DataBindPropertiesToDataObjectProperties(TreeViewNode node, object dataObject) { }
	}
	public partial class SpinEditProperties {
		protected virtual SpinButtons CreateSpinButtons() { return default(SpinButtons); }
	}
	public partial class TimeEditProperties {
		protected virtual SpinButtons CreateSpinButtons() { return default(SpinButtons); }
	}
	public partial class TokenBoxClientSideEvents {
		protected virtual void AddEventNames(List<string> names) { }
	}
	public partial class TokenBoxProperties {
		public virtual Unit DisplayImageSpacing { get; set; }
		protected virtual TokenCollection CreateTokens() { return default(TokenCollection); }
		protected virtual TextEditHelpTextSettings CreateHelpTextSettings() { return new TextEditHelpTextSettings(this); }
		protected virtual EditButtonCollection CreateButtons() { return new EditButtonCollection(); }
		protected virtual DropDownButton CreateDropDownButton() { return default(DropDownButton); }
		protected virtual ClearButton CreateClearButton() { return new ClearButton(); }
		protected virtual ComboBoxListBoxProperties CreateListBoxProperties() { return default(ComboBoxListBoxProperties); }
		protected virtual EditorsFactory CreateEditorsFactory() { return default(EditorsFactory); }
		protected internal virtual DropDownStyle DropDownStyleInternal { get; set; }
		protected virtual void OnDropDownStyleChanged() { }
		public virtual bool EnableFocusedStyle { get; set; }
		public virtual EditorDecorationStyle FocusedStyle { get; set; }
		public virtual EditorDecorationStyle NullTextStyle { get; set; }
	}
	public partial class TokenCollectionConverter {
		protected virtual TokenCollection CreateEmptyTokenCollection() { return default(TokenCollection); }
	}
	public partial class TreeViewNode {
		protected virtual TreeViewNodeCollection CreateNodesCollection() { return default(TreeViewNodeCollection); }
		public virtual bool Checked { get; set; }
		public virtual CheckState CheckState { get; set; }
	}
	public partial class TreeViewNodeCollection {
		protected virtual TreeViewNode CreateNewNode(string text, string name, string iconCssClass, string navigateUrl, string target) { return default(TreeViewNode); }
		protected virtual Type[] GetKnownTypes() { return default(Type[]); }
	}
	public partial class TreeViewVirtualModeCreateChildrenEventArgs {
		protected internal virtual IList<TreeViewNode> GetChildren() { return default(IList<TreeViewNode>); }
	}
	public partial class VirtualModeTreeViewDataMediator {
		protected virtual TreeViewNode CreateRootNode() { return default(TreeViewNode); }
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
		protected virtual Control CreateInternalCheckboxControl() { return default(Control); }
	}
	public partial class ItemsControl<T> {
		protected virtual bool HasRootTag() { return default(bool); }
		protected virtual HtmlTextWriterTag TagKey { get; set; }
		protected virtual void CreateControlHierarchy() { }
		protected virtual void PrepareControlHierarchy() { }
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
		public virtual List<object> GetCustDialogCheckBoxProperties() { return default(List<object>); }
		protected virtual EditorsFactory CreateEditorsFactory() { return default(EditorsFactory); }
		protected internal virtual ASPxGridCommandButtonEventArgs CreateGridCommandButtonEventArgs(object buttonOwner, GridCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles style, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderType) { return default(ASPxGridCommandButtonEventArgs); }
		protected internal virtual bool NeedWrapHiglightTextInSpan { get; set; }
		public virtual bool RequireRenderContextMenu { get; set; }
		protected virtual TableCell CreateContentCell(System.Web.UI.WebControls.TableRow row, GridViewColumn column, int index, int visibleRowIndex) { return default(TableCell); }
		protected virtual TableCell CreateInlineEditorCell(GridViewColumn column, int index, int visibleRowIndex) { return default(TableCell); }
		public virtual void ApplyEditorSettings(ASPxEditBase baseEditor, IWebGridDataColumn column) { }
		protected virtual bool RequireFullEditorHeight(ASPxEditBase editor, int parentRowSpan) { return default(bool); }
		protected virtual bool RequireFullEditorWidth(ASPxEditBase editor, bool insideFormLayout) { return default(bool); }
		public virtual ASPxWebControlBase CreateHeaderFilterContainer(IWebGridDataColumn column, bool includeFilteredOut) { return default(ASPxWebControlBase); }
		protected virtual TableCell CreateGridTableCell(bool removeLeftBorder, bool removeRightBorder) { return default(TableCell); }
		protected virtual TableCell CreateTemplateCell(System.Web.UI.WebControls.TableRow row, int spanCount) { return default(TableCell); }
		protected virtual string CreateHighlightHTMLFormat() { return default(string); }
		protected internal virtual EditPropertiesBase CreatePropertiesByDataType(Type type) { return default(EditPropertiesBase); }
		protected internal virtual EditPropertiesBase CreateProperties(string editType) { return default(EditPropertiesBase); }
		protected virtual Control CreateDataCellDisplayControl(IWebGridDataColumn column, int visibleIndex, IValueProvider row) { return default(Control); }
		public virtual GridCommandColumnButtonControl CreateCommandButtonControl(object owner, GridCommandButtonType buttonType, int visibleIndex, bool postponeClick) { return default(GridCommandColumnButtonControl); }
		protected virtual ImageProperties GetCommandButtonImage(GridCommandButtonType buttonType, GridCommandButtonSettings buttonSettings) { return default(ImageProperties); }
	}
}
