// Stand-in for the outside web-controls library: types 053's Bootstrap callers use (grid, card view, editors, tree view, nav bar, pager, toolbar), drafted from the compiler's errors and reviewed.
namespace DevExpress.Web {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	public partial class CustomFilterExpressionDisplayTextEventArgs : EventArgs { }
	public partial class FilterControlColumnsCreatedEventArgs : EventArgs { }
	public partial class FilterControlCriteriaValueEditorCreateEventArgs : EventArgs { }
	public partial class FilterControlCriteriaValueEditorInitializeEventArgs : EventArgs { }
	public partial class FilterControlCustomValueDisplayTextEventArgs : EventArgs { }
	public partial class FilterControlOperationVisibilityEventArgs : EventArgs { }
	public partial class FilterControlParseValueEventArgs : EventArgs { }
	public partial class TokenBoxCustomTokensAddedEventArgs : EventArgs { }
	public partial class ASPxGridViewAddSummaryItemViaContextMenuEventArgs : EventArgs { }
	public partial class ASPxGridViewContextMenuItemClickEventArgs : EventArgs { }
	public partial class ASPxGridViewContextMenuItemVisibilityEventArgs : EventArgs { }
	public partial class ASPxGridViewFillContextMenuItemsEventArgs : EventArgs { }
	public partial class ASPxButtonEdit : ASPxButtonEditBase { }
	public partial class ASPxCardViewAdaptivitySettings : PropertiesBase { public ASPxCardViewAdaptivitySettings() { } public ASPxCardViewAdaptivitySettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxCardViewBeforeColumnSortingEventArgs : ASPxGridBeforeColumnGroupingSortingEventArgs { }
	public partial class ASPxCardViewBeforeHeaderFilterFillItemsEventArgs : ASPxGridBeforeHeaderFilterFillItemsEventArgs { }
	public partial class ASPxCardViewBehaviorSettings : ASPxGridBehaviorSettings { public ASPxCardViewBehaviorSettings() { } public ASPxCardViewBehaviorSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxCardViewCardLayoutCreatedEventArgs : EventArgs { }
	public delegate void ASPxCardViewCardLayoutCreatedEventHandler(object sender, ASPxCardViewCardLayoutCreatedEventArgs e);
	public partial class ASPxCardViewColumnDataEventArgs : ASPxGridColumnDataEventArgs { }
	public partial class ASPxCardViewColumnDisplayTextEventArgs : ASPxGridColumnDisplayTextEventArgs { }
	public partial class ASPxCardViewCommandButtonEventArgs : ASPxGridCommandButtonEventArgs { public ASPxCardViewCommandButtonEventArgs(GridCommandButtonType p0, string p1, ImageProperties p2, ButtonControlStyles p3, int p4, bool p5, GridCommandButtonRenderMode p6) : base(p0, p1, p2, p3, p4, p5, p6) { } }
	public partial class ASPxCardViewCommandButtonSettings : ASPxGridCommandButtonSettings { public ASPxCardViewCommandButtonSettings() { } public ASPxCardViewCommandButtonSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxCardViewCustomCommandButtonEventArgs : ASPxGridCustomCommandButtonEventArgs { public ASPxCardViewCustomCommandButtonEventArgs(string p0, string p1, int p2, bool p3) : base(p0, p1, p2, p3) { } }
	public partial class ASPxCardViewEditingSettings : ASPxGridEditingSettings { public ASPxCardViewEditingSettings() { } public ASPxCardViewEditingSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxCardViewEditorEventArgs : ASPxGridEditorEventArgs { }
	public partial class ASPxCardViewFilterControlSettings : PropertiesBase { public ASPxCardViewFilterControlSettings() { } public ASPxCardViewFilterControlSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxCardViewHeaderFilterEventArgs : ASPxGridHeaderFilterEventArgs { }
	public partial class ASPxCardViewPagerSettings : ASPxGridPagerSettings { public ASPxCardViewPagerSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxCardViewSettings : ASPxGridSettings { public ASPxCardViewSettings() { } public ASPxCardViewSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxCardViewSummaryDisplayTextEventArgs : ASPxGridSummaryDisplayTextEventArgs { }
	public partial class ASPxCardViewSummaryItem : ASPxSummaryItemBase { }
	public partial class ASPxCardViewTextSettings : ASPxGridTextSettings { public ASPxCardViewTextSettings() { } public ASPxCardViewTextSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxCheckBox : ASPxEdit {
	}
	public partial class ASPxCheckListBase : ASPxListEdit { }
	public enum ASPxColumnCaptionLocation { Default }
	public delegate void ASPxDataBatchUpdateEventHandler(object sender, DevExpress.Web.Data.ASPxDataBatchUpdateEventArgs e);
	public partial class ASPxDropDownEdit : ASPxDropDownEditBase { }
	public partial class ASPxDropDownEditBase : ASPxButtonEditBase { }
	public partial class ASPxGridBeforeColumnGroupingSortingEventArgs : EventArgs { }
	public partial class ASPxGridBeforeHeaderFilterFillItemsEventArgs : EventArgs { }
	public partial class ASPxGridBehaviorSettings : PropertiesBase { public ASPxGridBehaviorSettings() { } public ASPxGridBehaviorSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridColumnDataEventArgs : EventArgs { }
	public partial class ASPxGridColumnDisplayTextEventArgs : EventArgs { }
	public partial class ASPxGridCommandButtonSettings : PropertiesBase { public ASPxGridCommandButtonSettings() { } public ASPxGridCommandButtonSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridCookiesSettings : PropertiesBase { public ASPxGridCookiesSettings() { } public ASPxGridCookiesSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridDataSecuritySettings : PropertiesBase { public ASPxGridDataSecuritySettings() { } public ASPxGridDataSecuritySettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridEditingSettings : PropertiesBase { public ASPxGridEditingSettings() { } public ASPxGridEditingSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridHeaderFilterEventArgs : EventArgs { }
	public partial class ASPxGridPagerSettings : PagerSettingsEx { public ASPxGridPagerSettings() { } public ASPxGridPagerSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridPopupControlSettings : PropertiesBase { public ASPxGridPopupControlSettings() { } public ASPxGridPopupControlSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridSettings : PropertiesBase { public ASPxGridSettings() { } public ASPxGridSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridSummaryDisplayTextEventArgs : EventArgs { }
	public partial class ASPxGridTextSettings : PropertiesBase { public ASPxGridTextSettings() { } public ASPxGridTextSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridToolbarItemClickEventArgs : EventArgs { }
	public partial class ASPxGridViewAdaptivitySettings : PropertiesBase { public ASPxGridViewAdaptivitySettings() { } public ASPxGridViewAdaptivitySettings(IPropertiesOwner owner) : base(owner) { } }
	public delegate void ASPxGridViewAddSummaryItemViaContextMenuEventHandler(object sender, ASPxGridViewAddSummaryItemViaContextMenuEventArgs e);
	public partial class ASPxGridViewAutoFilterEventArgs : GridAutoFilterEventArgs { }
	public partial class ASPxGridViewBeforeColumnGroupingSortingEventArgs : ASPxGridBeforeColumnGroupingSortingEventArgs { }
	public partial class ASPxGridViewBeforeHeaderFilterFillItemsEventArgs : ASPxGridBeforeHeaderFilterFillItemsEventArgs { }
	public partial class ASPxGridViewColumnDataEventArgs : ASPxGridColumnDataEventArgs { }
	public partial class ASPxGridViewColumnDisplayTextEventArgs : ASPxGridColumnDisplayTextEventArgs { }
	public partial class ASPxGridViewCommandButtonEventArgs : ASPxGridCommandButtonEventArgs { public ASPxGridViewCommandButtonEventArgs(GridCommandButtonType p0, string p1, ImageProperties p2, ButtonControlStyles p3, int p4, bool p5, GridCommandButtonRenderMode p6) : base(p0, p1, p2, p3, p4, p5, p6) { } }
	public delegate void ASPxGridViewContextMenuItemClickEventHandler(object sender, ASPxGridViewContextMenuItemClickEventArgs e);
	public delegate void ASPxGridViewContextMenuItemVisibilityEventHandler(object sender, ASPxGridViewContextMenuItemVisibilityEventArgs e);
	public partial class ASPxGridViewContextMenuSettings : PropertiesBase { public ASPxGridViewContextMenuSettings() { } public ASPxGridViewContextMenuSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridViewCustomButtonEventArgs : ASPxGridCustomCommandButtonEventArgs { public ASPxGridViewCustomButtonEventArgs(string p0, string p1, int p2, bool p3) : base(p0, p1, p2, p3) { } }
	public partial class ASPxGridViewCustomCellMergeEventArgs : EventArgs { }
	public partial class ASPxGridViewEditorCreateEventArgs : ASPxGridEditorCreateEventArgs { }
	public partial class ASPxGridViewEditorEventArgs : ASPxGridEditorEventArgs { }
	public delegate void ASPxGridViewFillContextMenuItemsEventHandler(object sender, ASPxGridViewFillContextMenuItemsEventArgs e);
	public partial class ASPxGridViewFilterControlSettings : PropertiesBase { public ASPxGridViewFilterControlSettings() { } public ASPxGridViewFilterControlSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxGridViewHeaderFilterEventArgs : ASPxGridHeaderFilterEventArgs { }
	public partial class ASPxGridViewTableCommandCellEventArgs : EventArgs { }
	public partial class ASPxGridViewTableDataCellEventArgs : EventArgs { }
	public partial class ASPxGridViewTableFooterCellEventArgs : EventArgs { }
	public partial class ASPxGridViewTemplateReplacement { }
	public partial class ASPxGridViewTextSettings : ASPxGridTextSettings { public ASPxGridViewTextSettings() { } public ASPxGridViewTextSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class ASPxImage : ASPxWebControl { }
	public partial class ASPxMemo : ASPxTextEdit { }
	public partial class ASPxNavBar : ASPxDataWebControl { }
	public partial class ASPxPagerBase : ASPxWebControl { }
	public partial class ASPxProgressBar : ASPxEditBase { }
	public partial class ASPxRadioButton : ASPxCheckBox {
	}
	public partial class ASPxSchedulerAppointmentDragToolTipControl { }
	public partial class ASPxSchedulerAppointmentToolTipControl { }
	public partial class ASPxSchedulerSelectionToolTtipControl { }
	public partial class ASPxSpinEdit : ASPxSpinEditBase { }
	public partial class ASPxSpinEditBase : ASPxButtonEditBase { }
	public partial class ASPxSummaryItemBase : CollectionItem { }
	public partial class ASPxTextBox : ASPxTextEdit { }
	public partial class ASPxTimeEdit : ASPxSpinEditBase { }
	public partial class ASPxTokenBox : ASPxComboBox { }
	public partial class ASPxTreeView : ASPxDataWebControl { }
	public partial class ASPxWebControlBase { }
	public partial class CalendarAdaptivitySettings : PropertiesBase { public CalendarAdaptivitySettings() { } public CalendarAdaptivitySettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class CalendarDayCell { }
	public partial class CalendarFastNavStyle : AppearanceStyle { }
	public partial class CalendarViewInfo { }
	public partial class CalendarViewTable { }
	public partial class CardViewBreakpointsLayoutSettings : PropertiesBase { public CardViewBreakpointsLayoutSettings() { } public CardViewBreakpointsLayoutSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class CardViewColumnCollection : GridColumnCollection { }
	public partial class CardViewColumnDateRangeCalendarSettings : GridColumnDateRangeCalendarSettings {
		CalendarProperties properties;
		protected CalendarProperties Properties { get { return properties ?? (properties = CreateProperties()); } }
		public CalendarFastNavProperties FastNavProperties { get { return Properties.FastNavProperties; } }
	}
	public partial class CardViewColumnDateRangePickerSettings : GridColumnDateRangePickerSettings {
		DateEditProperties properties;
		protected DateEditProperties Properties { get { return properties ?? (properties = CreateProperties()); } }
		public CalendarFastNavProperties FastNavProperties { get { return Properties.CalendarProperties.FastNavProperties; } }
	}
	public partial class CardViewColumnLayoutItem : ColumnLayoutItem {
		public CardViewColumnLayoutItem() { }
		protected internal CardViewColumnLayoutItem(IWebGridColumn column) : base(column) { }
	}
	public partial class CardViewCommandButtonSettings : GridCommandButtonSettings { }
	public enum CardViewCommandButtonType { ApplySearchFilter, Cancel, ClearSearchFilter, Delete, Edit, New, Recover, Select, SelectCheckbox, Update }
	public partial class CardViewCommandLayoutItem : CommandLayoutItem { }
	public partial class CardViewCustomColumnSortEventArgs : GridCustomColumnSortEventArgs { }
	public partial class CardViewDataColumnHeaderFilterSettings : GridDataColumnHeaderFilterSettings { public CardViewDataColumnHeaderFilterSettings(GridDataColumnAdapter columnAdapter) : base(columnAdapter) { } }
	/// <summary>
	/// This enum has no members in this stub, so only the unnamed zero value,
	/// default(CardViewEndlessPagingMode), can exist; the library's enum names its endless paging
	/// modes, and code that refers to one of them by name does not compile against this stub.
	/// </summary>
	public enum CardViewEndlessPagingMode {  }
	public partial class CardViewExportAppearance { }
	public partial class CardViewExportHelper { }
	public partial class CardViewFormLayoutProperties : GridFormLayoutProperties { public CardViewFormLayoutProperties(IPropertiesOwner owner) : base(owner) { } }
	public partial class CardViewHeaderStyle : AppearanceStyle { }
	public partial class CardViewImages { }
	public partial class CardViewLayoutGroup : LayoutGroup {
		public CardViewLayoutGroup() { }
		public CardViewLayoutGroup(string caption) : base(caption) { }
		protected internal CardViewLayoutGroup(FormLayoutProperties owner) : base(owner) { }
	}
	public partial class CardViewLayoutItemCollection : LayoutItemCollection {
		public CardViewLayoutItemCollection() { }
		public CardViewLayoutItemCollection(IWebControlObject owner) : base(owner) { }
	}
	public partial class CardViewPopupControlStyles : StylesBase { public CardViewPopupControlStyles(ISkinOwner owner) : base(owner) { } }
	public partial class CardViewRenderHelper : GridRenderHelper { }
	public partial class CardViewStyleBase { }
	public partial class CardViewStyles : StylesBase { public CardViewStyles(ISkinOwner owner) : base(owner) { } }
	public partial class CardViewTabbedLayoutGroup : TabbedLayoutGroup {
		public CardViewTabbedLayoutGroup() { }
		public CardViewTabbedLayoutGroup(string caption) : base(caption) { }
	}
	public partial class CardViewTableLayoutSettings : PropertiesBase { public CardViewTableLayoutSettings() { } public CardViewTableLayoutSettings(IPropertiesOwner owner) : base(owner) { } }
	/// <summary>The commands a card view toolbar item can run.</summary>
	public enum CardViewToolbarCommand { Custom, New, Edit, Delete, Update, Cancel, Refresh, ClearFilter, ClearSorting, ShowSummaryPanel, ShowHeaderPanel, ShowSearchPanel, ShowCardHeader, ShowCardFooter, DeleteSelectedCardsOnPage }
	public partial class CardViewToolbarHelper { }
	/// <summary>A layout item that shows one grid column: the column it was made for.</summary>
	public partial class ColumnLayoutItem : LayoutItem {
		public ColumnLayoutItem() { }
		protected ColumnLayoutItem(IWebGridColumn column) { Column = column; }
		public IWebGridColumn Column { get; private set; }
	}
	public partial class ComboBoxListBoxProperties : ListBoxProperties { }
	public partial class CommandLayoutItem : ContentPlaceholderLayoutItem { }
	public partial class ContentPlaceholderLayoutItem : LayoutItem { }
	public partial class CreateDisplayControlArgs { }
	public enum CustomButtonsPosition {  }
	public partial class CustomColumnSortEventArgs : GridCustomColumnSortEventArgs { }
	public delegate void CustomFilterExpressionDisplayTextEventHandler(object sender, CustomFilterExpressionDisplayTextEventArgs e);
	/// <summary>How a list editor treats a posted value that is not among its items: Strict refuses it.</summary>
	/// <summary>How a card view lays out its cards: a table of cards, a flow, or by breakpoints.</summary>
	public enum Layout { Table, Flow, Breakpoints }
	public enum DataSecurityMode { Default, Strict }
	public partial class DateEditCalendarProperties : CalendarProperties { public DateEditCalendarProperties() { } public DateEditCalendarProperties(IPropertiesOwner owner) : base(owner) { } }
	public partial class DateEditTimeEditProperties : TimeEditProperties { public DateEditTimeEditProperties(IPropertiesOwner owner) : base(owner) { } }
	public partial class DateEditTimeSectionCellStyle : AppearanceStyle { }
	public partial class DateEditTimeSectionProperties : PropertiesBase { public DateEditTimeSectionProperties() { } public DateEditTimeSectionProperties(IPropertiesOwner owner) : base(owner) { } }
	public partial class DayData { }
	/// <summary>Whether a drop-down editor takes typed text (DropDown) or only its list's items (DropDownList).</summary>
	public enum DropDownStyle { DropDown, DropDownList }
	public partial class DropDownWindowStyle : AppearanceStyle { }
	public partial class EditModeCommandLayoutItem : CommandLayoutItem { }
	public partial class EditorImages { }
	public partial class EditorStyles : StylesBase { public EditorStyles(ISkinOwner owner) : base(owner) { } }
	public partial class EditorsFactory { }
	public partial class ExtendedStyleBase { }
	public delegate void FilterControlColumnsCreatedEventHandler(object sender, FilterControlColumnsCreatedEventArgs e);
	public delegate void FilterControlCriteriaValueEditorCreateEventHandler(object sender, FilterControlCriteriaValueEditorCreateEventArgs e);
	public delegate void FilterControlCriteriaValueEditorInitializeEventHandler(object sender, FilterControlCriteriaValueEditorInitializeEventArgs e);
	public delegate void FilterControlCustomValueDisplayTextEventHandler(object sender, FilterControlCustomValueDisplayTextEventArgs e);
	public partial class FilterControlImages { }
	public delegate void FilterControlOperationVisibilityEventHandler(object sender, FilterControlOperationVisibilityEventArgs e);
	public delegate void FilterControlParseValueEventHandler(object sender, FilterControlParseValueEventArgs e);
	public partial class FilterControlStyles : StylesBase { public FilterControlStyles(ISkinOwner owner) : base(owner) { } }
	public partial class FilterValue { }
	public partial class GridBatchEditSettings : PropertiesBase { public GridBatchEditSettings() { } public GridBatchEditSettings(IPropertiesOwner owner) : base(owner) { } }
	public partial class GridColumnEditFormSettings : GridColumnEditFormSettingsBase { public GridColumnEditFormSettings() { } public GridColumnEditFormSettings(IPropertiesOwner owner) : base(owner) { } }
	/// <summary>A column's place in the edit form; Assign copies another column's settings.</summary>
	public partial class GridColumnEditFormSettingsBase : PropertiesBase {
		public GridColumnEditFormSettingsBase() { }
		public GridColumnEditFormSettingsBase(IPropertiesOwner owner) : base(owner) { }
		public virtual void Assign(GridColumnEditFormSettingsBase source) { base.Assign(source); }
	}
	public partial class GridCustomColumnSortEventArgs : EventArgs { }
	public partial class GridExportHelper { }
	public partial class GridFilterHelper { }
	public partial class GridFormLayoutProperties : FormLayoutProperties { public GridFormLayoutProperties(IPropertiesOwner owner) : base(owner) { } }
	public partial class GridHeaderFilterHelper { }
	public partial class GridHeaderFilterValues { }
	public partial class GridHtmlSummaryPanel { }
	public partial class GridRenderHelper { }
	/// <summary>
	/// This stub's enum has no members, so a value of it is only ever the unnamed zero from default
	/// or a cast; the library's enum names the places a select check box can stand.
	/// </summary>
	public enum GridSelectCheckBoxPosition {  }
	public partial class GridToolbar : CollectionItem { }
	public partial class GridToolbarCollection : Collection { }
	public partial class GridToolbarItem : MenuItem { }
	/// <summary>
	/// This enum is empty in this stub, unlike the library's, which names the alignments a grid
	/// toolbar item can take, so any named alignment used by callers will not resolve here.
	/// </summary>
	public enum GridToolbarItemAlign {  }
	public partial class GridToolbarItemCollection : MenuItemCollection { }
	public partial class GridToolbarItemSettingsAccessor { }
	public enum GridToolbarPosition { Bottom, Top }
	public partial class GridViewBandColumn { }
	public partial class GridViewCellStyle : AppearanceStyle { }
	public partial class GridViewColumnFixedStyle : AppearanceStyle { }
	public partial class GridViewColumnLayoutItem : ColumnLayoutItem {
		public GridViewColumnLayoutItem() { }
		protected internal GridViewColumnLayoutItem(IWebGridColumn column) : base(column) { }
	}
	public partial class GridViewCommandColumnCustomButton : CollectionItem { }
	public partial class GridViewCommandColumnCustomButtonCollection : Collection { }
	public partial class GridViewContextMenuStyles : StylesBase { public GridViewContextMenuStyles(ISkinOwner owner) : base(owner) { } }
	public enum GridViewCustDialogPageType { Column, Filtering, Grouping, Sorting }
	public partial class GridViewDataColumnHeaderFilterSettings : GridDataColumnHeaderFilterSettings { public GridViewDataColumnHeaderFilterSettings(GridDataColumnAdapter columnAdapter) : base(columnAdapter) { } }
	public partial class GridViewEditCellStyle : AppearanceStyle { }
	public partial class GridViewEditFormCaptionStyle : AppearanceStyle { }
	public partial class GridViewEditFormLayout { }
	public partial class GridViewEditFormLayoutItem : LayoutItem { }
	public partial class GridViewEditorImages { }
	public partial class GridViewEditorStyles : StylesBase { public GridViewEditorStyles(ISkinOwner owner) : base(owner) { } }
	public partial class GridViewExportAppearance { }
	public partial class GridViewFilterCellStyle : AppearanceStyle { }
	public partial class GridViewFilterHelper { }
	public partial class GridViewFooterStyle : AppearanceStyle { }
	public partial class GridViewFormLayoutProperties : GridFormLayoutProperties { public GridViewFormLayoutProperties(IPropertiesOwner owner) : base(owner) { } }
	public partial class GridViewGroupFooterStyle : AppearanceStyle { }
	public partial class GridViewHeaderStyle : AppearanceStyle { }
	public partial class GridViewImages { }
	public partial class GridViewLayoutGroup : LayoutGroup {
		public GridViewLayoutGroup() { }
		public GridViewLayoutGroup(string caption) : base(caption) { }
		protected internal GridViewLayoutGroup(FormLayoutProperties owner) : base(owner) { }
	}
	public partial class GridViewLayoutItemCollection : LayoutItemCollection {
		public GridViewLayoutItemCollection() { }
		public GridViewLayoutItemCollection(IWebControlObject owner) : base(owner) { }
	}
	public enum GridViewPagerBarPosition { Bottom, Top }
	public partial class GridViewPagerStyles : StylesBase { public GridViewPagerStyles(ISkinOwner owner) : base(owner) { } }
	public partial class GridViewPopupControlStyles : StylesBase { public GridViewPopupControlStyles(ISkinOwner owner) : base(owner) { } }
	public partial class GridViewStyles : StylesBase { public GridViewStyles(ISkinOwner owner) : base(owner) { } }
	public partial class GridViewTabbedLayoutGroup : TabbedLayoutGroup {
		public GridViewTabbedLayoutGroup() { }
		public GridViewTabbedLayoutGroup(string caption) : base(caption) { }
	}
	public partial class GridViewToolbarHelper { }
	/// <summary>
	/// No members are declared in this stub, so only the zero value, default(GroupItemLinkMode),
	/// exists; the library's enum names the ways a nav bar group item's link can be shown.
	/// </summary>
	public enum GroupItemLinkMode {  }
	public partial class HyperLinkDisplayControl : ASPxInternalWebControl { }
	/// <summary>A tree view node made on demand: the data mediator that fills it and where it stands.</summary>
	public interface ITreeViewVirtualNode {
		bool SyncedWithMediator { get; set; }
		VirtualModeTreeViewDataMediator DataMediator { get; set; }
		VirtualModeTreeViewDataMediator InnerDataMediator { get; }
		string ParentIndexPath { get; set; }
		void ForceNodesPopulation();
	}
	/// <summary>Gives a field's value of the row or card it stands for.</summary>
	public interface IValueProvider {
		object GetValue(string fieldName);
	}
	public partial class ImageDisplayControl : ASPxInternalWebControl { }
	public partial class InternalTableRow : TableRow { }
	public partial class ItemBulletStyle : AppearanceStyle { }
	public partial class ListBoxItemRowPreparedEventArgs : EventArgs { }
	public partial class ListBoxItemTextCellPreparedEventArgs : EventArgs { }
	public partial class ListBoxItemsSerializingHelper { }
	public partial class ListBoxProperties : ListEditProperties { }
	public partial class LoadingDivStyle : AppearanceStyle { }
	public partial class MaskHintStyle : AppearanceStyle { }
	public partial class NavBarGroup : CollectionItem { }
	public partial class NavBarGroupCancelEventArgs : NavBarGroupEventArgs { }
	public partial class NavBarGroupCollection : Collection { }
	public partial class NavBarGroupCommandEventArgs : NavBarGroupEventArgs { }
	public partial class NavBarGroupContentStyle : AppearanceStyle { }
	public partial class NavBarGroupDataFields { }
	public partial class NavBarGroupEventArgs : EventArgs { }
	public partial class NavBarGroupHeaderStyle : AppearanceStyle { }
	public partial class NavBarItem : CollectionItem { }
	public partial class NavBarItemCollection : Collection { }
	public partial class NavBarItemCommandEventArgs : NavBarItemEventArgs { }
	public partial class NavBarItemDataFields { }
	public partial class NavBarItemEventArgs : EventArgs { }
	public partial class NavBarItemStyle : AppearanceStyle { }
	public partial class NavBarItems { }
	public partial class PagerStyles : StylesBase { public PagerStyles(ISkinOwner owner) : base(owner) { } }
	public partial class RadioButtonProperties : CheckBoxProperties { }
	public partial class RealModeTreeViewDataMediator { }
	public partial class SpinButtons { }
	/// <summary>
	/// This stub's enum declares no members, so a property of this type can hold only its unnamed
	/// zero default; the library's enum names the ways a toggle switch can be displayed in place of
	/// a check box.
	/// </summary>
	public enum ToggleSwitchDisplayMode {  }
	public partial class TokenBoxClientSideEvents { }
	public delegate void TokenBoxCustomTokensAddedEventHandler(object sender, TokenBoxCustomTokensAddedEventArgs e);
	public partial class TokenCollection { }
	/// <summary>Turns a token collection into text and back (a type converter for the designer and view state).</summary>
	public partial class TokenCollectionConverter : System.ComponentModel.TypeConverter { }
	public partial class TreeViewDataMediator { }
	public partial class TreeViewImages { }
	public partial class TreeViewNode : CollectionItem { }
	public partial class TreeViewNodeCancelEventArgs : TreeViewNodeEventArgs { }
	public partial class TreeViewNodeCheckBoxStyle : AppearanceStyle { }
	public partial class TreeViewNodeCollection : Collection { }
	public partial class TreeViewNodeCommandEventArgs : TreeViewNodeEventArgs { }
	public partial class TreeViewNodeEventArgs : EventArgs { }
	public delegate void TreeViewNodeEventHandler(object sender, TreeViewNodeEventArgs e);
	public enum TreeViewNodeImagePosition {  }
	public partial class TreeViewNodeStyle : AppearanceStyle { }
	public partial class TreeViewNodeTextStyle : AppearanceStyle { }
	public partial class TreeViewStyles : StylesBase { public TreeViewStyles(ISkinOwner owner) : base(owner) { } }
	public partial class TreeViewVirtualModeCreateChildrenEventArgs : EventArgs { }
	public partial class VirtualModeTreeViewDataMediator { }
}
namespace DevExpress.Web.Data {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	public partial class WebDataProxy { }
}
namespace DevExpress.Web.Internal {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	/// <summary>Shows a check box value read-only: the check state it draws.</summary>
	public partial class CheckEditDisplayControl : ASPxInternalWebControl {
		public CheckState CheckState { get; set; }
	}
	public partial class GridBatchEditHelper { }
	public partial class GridColumnCollection { }
	public partial class GridToolbarHelper { }
	public partial class GridToolbarHelperBase { }
	public partial class GridUniqueColumnInfo { }
	public partial interface IWebGridDataColumn : IWebGridDataColumnBase { }
	public partial class ItemsControl<T> {
		protected override void ClearControlFields() { }
		protected virtual Control CreateItemControl(int index, T item) { return new Control(); }
	}
}
namespace DevExpress.Web.Internal.InternalCheckBox {
	// Marks the namespace that 053 imports.
	internal static class InternalCheckBoxNamespace { }
}
namespace DevExpress.Web.ASPxEditors {
	// Marks the namespace that 053 imports.
	internal static class DevExpressWebASPxEditorsNamespace { }
}
namespace DevExpress.Utils.Editors {
	// Marks the namespace that 053 imports.
	internal static class DevExpressUtilsEditorsNamespace { }
}
namespace DevExpress.Data.Utils.ServerMode {
	// Marks the namespace that 053 imports.
	internal static class DevExpressDataUtilsServerModeNamespace { }
}
namespace DevExpress.Compression {
	// Marks the namespace that 053 imports.
	internal static class DevExpressCompressionNamespace { }
}
namespace DevExpress.Data.Browsing.Design {
	// Marks the namespace that 053 imports.
	internal static class DevExpressDataBrowsingDesignNamespace { }
}
namespace DevExpress.Web.Internal.Parsing {
	// Marks the namespace that 053 imports.
	internal static class DevExpressWebInternalParsingNamespace { }
}
namespace DevExpress.Web {
	/// <summary>A grid column's adapter answers the header filter's questions through its column's data adapter.</summary>
	public partial class GridDataColumnAdapter : DevExpress.Web.Internal.IDataColumnAdapter {
		DevExpress.Web.Internal.IDataColumnAdapter DataAdapter { get { var column = Column as DevExpress.Web.Internal.IWebGridDataColumnBase; return column != null ? column.BaseAdapter : null; } }
		string DevExpress.Web.Internal.IDataColumnAdapter.FilterExpression { get { return DataAdapter != null ? DataAdapter.FilterExpression : string.Empty; } }
		bool DevExpress.Web.Internal.IDataColumnAdapter.HasHeaderFilter { get { return DataAdapter != null && DataAdapter.HasHeaderFilter; } }
	}
}
