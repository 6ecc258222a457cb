/*
 * Declares the delegate types that the Bootstrap controls in this namespace use for their events.
 * Each takes the object raising the event and an event-arguments class specific to that control
 * and event, and returns nothing. The delegates are grouped by control: accordion, card view, grid
 * view, layout items, menu, page control, popup control, scheduler, tab control, tag box, toolbar
 * and tree view. Some name the first parameter source and others sender; parameter names play no
 * part in delegate compatibility, so a handler method may name its parameters freely.
 */
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// All these delegates share one shape apart from the args type, yet each is a separate type. A
	/// delegate instance of one never converts to another, so a handler must be created as, or
	/// converted from a method group to, the exact type the event declares.
	/// </summary>
	public delegate void BootstrapAccordionGroupCancelEventHandler(object source, BootstrapAccordionGroupCancelEventArgs e);
	public delegate void BootstrapAccordionGroupCommandEventHandler(object source, BootstrapAccordionGroupCommandEventArgs e);
	public delegate void BootstrapAccordionGroupEventHandler(object source, BootstrapAccordionGroupEventArgs e);
	/// <summary>
	/// Item-level accordion events have Command and plain variants but, unlike groups, no Cancel
	/// variant.
	/// </summary>
	public delegate void BootstrapAccordionItemCommandEventHandler(object source, BootstrapAccordionItemCommandEventArgs e);
	public delegate void BootstrapAccordionItemEventHandler(object source, BootstrapAccordionItemEventArgs e);

	/// <summary>
	/// Card view delegates mirror the grid view set below, each paired with a BootstrapCardView
	/// args class. Only card view has card-layout and summary display text delegates, while only
	/// grid view has auto filter, cell merge, editor-create and table cell delegates.
	/// </summary>
	public delegate void BootstrapCardViewBeforeColumnSortingEventHandler(object sender, BootstrapCardViewBeforeColumnSortingEventArgs e);
	public delegate void BootstrapCardViewBeforeHeaderFilterFillItemsEventHandler(object sender, BootstrapCardViewBeforeHeaderFilterFillItemsEventArgs e);
	public delegate void BootstrapCardViewCardLayoutItemsCreatedEventHandler(object sender, BootstrapCardViewCardLayoutItemsCreatedEventArgs e);
	public delegate void BootstrapCardViewColumnDataEventHandler(object sender, BootstrapCardViewColumnDataEventArgs e);
	public delegate void BootstrapCardViewColumnDisplayTextEventHandler(object sender, BootstrapCardViewColumnDisplayTextEventArgs e);
	public delegate void BootstrapCardViewCommandButtonEventHandler(object sender, BootstrapCardViewCommandButtonEventArgs e);
	/// <summary>
	/// The args class here is BootstrapCardViewCustomCommandButtonEventArgs, which is not named
	/// after the delegate the way the grid view counterpart's
	/// BootstrapGridViewCustomButtonEventArgs is.
	/// </summary>
	public delegate void BootstrapCardViewCustomButtonEventHandler(object sender, BootstrapCardViewCustomCommandButtonEventArgs e);
	public delegate void BootstrapCardViewCustomColumnSortEventHandler(object sender, BootstrapCardViewCustomColumnSortEventArgs e);
	public delegate void BootstrapCardViewEditorEventHandler(object sender, BootstrapCardViewEditorEventArgs e);
	public delegate void BootstrapCardViewHeaderFilterEventHandler(object sender, BootstrapCardViewHeaderFilterEventArgs e);
	public delegate void BootstrapCardViewSummaryDisplayTextEventHandler(object sender, BootstrapCardViewSummaryDisplayTextEventArgs e);
	public delegate void BootstrapCardViewToolbarItemClickEventHandler(object sender, BootstrapCardViewToolbarItemClickEventArgs e);

	public delegate void BootstrapGridViewAutoFilterEventHandler(object sender, BootstrapGridViewAutoFilterEventArgs e);
	/// <summary>
	/// Grid view combines grouping and sorting in one delegate, where card view has a sorting-only
	/// one.
	/// </summary>
	public delegate void BootstrapGridViewBeforeColumnGroupingSortingEventHandler(object sender, BootstrapGridViewBeforeColumnGroupingSortingEventArgs e);
	public delegate void BootstrapGridViewBeforeHeaderFilterFillItemsEventHandler(object sender, BootstrapGridViewBeforeHeaderFilterFillItemsEventArgs e);
	public delegate void BootstrapGridViewColumnDataEventHandler(object sender, BootstrapGridViewColumnDataEventArgs e);
	public delegate void BootstrapGridViewColumnDisplayTextEventHandler(object sender, BootstrapGridViewColumnDisplayTextEventArgs e);
	public delegate void BootstrapGridViewCommandButtonEventHandler(object sender, BootstrapGridViewCommandButtonEventArgs e);
	public delegate void BootstrapGridViewCustomButtonEventHandler(object sender, BootstrapGridViewCustomButtonEventArgs e);
	public delegate void BootstrapGridViewCustomCellMergeEventHandler(object sender, BootstrapGridViewCustomCellMergeEventArgs e);
	public delegate void BootstrapGridViewCustomColumnSortEventHandler(object sender, BootstrapGridViewCustomColumnSortEventArgs e);
	public delegate void BootstrapGridViewEditorCreateEventHandler(object sender, BootstrapGridViewEditorCreateEventArgs e);
	public delegate void BootstrapGridViewEditorEventHandler(object sender, BootstrapGridViewEditorEventArgs e);
	public delegate void BootstrapGridViewHeaderFilterEventHandler(object sender, BootstrapGridViewHeaderFilterEventArgs e);
	/// <summary>
	/// Table cells are split into command, data and footer kinds, each with its own args class.
	/// </summary>
	public delegate void BootstrapGridViewTableCommandCellEventHandler(object sender, BootstrapGridViewTableCommandCellEventArgs e);
	public delegate void BootstrapGridViewTableDataCellEventHandler(object sender, BootstrapGridViewTableDataCellEventArgs e);
	public delegate void BootstrapGridViewTableFooterCellEventHandler(object sender, BootstrapGridViewTableFooterCellEventArgs e);
	public delegate void BootstrapGridViewToolbarItemClickEventHandler(object sender, BootstrapGridViewToolbarItemClickEventArgs e);

	public delegate void BootstrapLayoutItemDataBindingEventHandler(object sender, BootstrapLayoutItemDataBindingEventArgs e);
	public delegate void BootstrapLayoutItemDataBoundEventHandler(object sender, BootstrapLayoutItemDataBoundEventArgs e);

	public delegate void BootstrapMenuItemCommandEventHandler(object source, BootstrapMenuItemCommandEventArgs e);
	public delegate void BootstrapMenuItemEventHandler(object source, BootstrapMenuItemEventArgs e);

	public delegate void BootstrapPageControlCancelEventHandler(object source, BootstrapPageControlCancelEventArgs e);
	public delegate void BootstrapPageControlCommandEventHandler(object source, BootstrapPageControlCommandEventArgs e);
	public delegate void BootstrapPageControlEventHandler(object source, BootstrapPageControlEventArgs e);

	/// <summary>
	/// The popup control has only a command delegate here, with no plain or Cancel variant.
	/// </summary>
	public delegate void BootstrapPopupControlCommandEventHandler(object source, BootstrapPopupControlCommandEventArgs e);

	public delegate void BootstrapSchedulerPopupMenuShowingEventHandler(object sender, BootstrapSchedulerPopupMenuShowingEventArgs e);

	public delegate void BootstrapTabControlCancelEventHandler(object source, BootstrapTabControlCancelEventArgs e);
	public delegate void BootstrapTabControlCommandEventHandler(object source, BootstrapTabControlCommandEventArgs e);
	public delegate void BootstrapTabControlEventHandler(object source, BootstrapTabControlEventArgs e);

	public delegate void BootstrapTagBoxCustomTagsAddedEventHandler(object sender, BootstrapTagBoxCustomTagsAddedEventArgs e);

	public delegate void BootstrapToolbarItemCommandEventHandler(object source, BootstrapToolbarItemCommandEventArgs e);
	public delegate void BootstrapToolbarItemEventHandler(object source, BootstrapToolbarItemEventArgs e);

	public delegate void BootstrapTreeViewNodeCancelEventHandler(object source, BootstrapTreeViewNodeCancelEventArgs e);
	public delegate void BootstrapTreeViewNodeCommandEventHandler(object source, BootstrapTreeViewNodeCommandEventArgs e);
	public delegate void BootstrapTreeViewNodeEventHandler(object source, BootstrapTreeViewNodeEventArgs e);
	/// <summary>
	/// Only the tree view adds a virtual-mode delegate for creating children, next to the Cancel,
	/// Command and plain node variants that match the accordion, page control and tab control sets
	/// in shape.
	/// </summary>
	public delegate void BootstrapTreeViewVirtualModeCreateChildrenEventHandler(object source, BootstrapTreeViewVirtualModeCreateChildrenEventArgs e);
}
