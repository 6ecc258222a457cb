/*
 * Exposes dependency properties found on GridViewBase as typed CLR properties of a trigger
 * extension, so a typed style or trigger can name a grid view setting and read or write it with
 * its real .NET type. Each property follows one shape: the getter calls the inherited generic
 * GetValue with the GridViewBase dependency property field and typeof(GridViewBase), and the
 * setter passes that same field and the incoming value to the inherited SetValue. The class keeps
 * no fields of its own, so whatever state these properties reach is held by the base class.
 * Members inherited from GridDataViewBaseTriggerExtension sit beside the ones declared here.
 */
using DevExpress.PivotGrid;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Media.Animation;
namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Adds only forwarding properties to its base. None of them checks, converts or caches a
	/// value, so any rule on a value comes from the inherited GetValue and SetValue and the
	/// dependency properties they receive.
	/// </summary>
	public class GridViewBaseTriggerExtension : GridDataViewBaseTriggerExtension {
		/// <summary>
		/// The string given to DXTypedStyleDescription equals the property name in every member of
		/// this class. Keep the two in step when renaming or adding a property. The Category string
		/// groups the property in a property grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "AllowDateTimeGroupIntervalMenu"), Category("Options Behavior")]
		public bool AllowDateTimeGroupIntervalMenu {
			// The type argument to GetValue is always the same as the declared property type. A
			// change to one needs the same change to the other, or the getter no longer compiles
			// or reads back the wrong type.
			get { return GetValue<bool>(GridViewBase.AllowDateTimeGroupIntervalMenuProperty, typeof(GridViewBase)); }
			// The setter names the same dependency property field as the getter. A mismatch here
			// would write one property and read back another.
			set { SetValue(GridViewBase.AllowDateTimeGroupIntervalMenuProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "AllowGrouping"), Category("Options Behavior")]
		public bool AllowGrouping {
			get { return GetValue<bool>(GridViewBase.AllowGroupingProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.AllowGroupingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "AllowGroupingSortingBySingleColumnOnly"), Category("Options Behavior")]
		public bool? AllowGroupingSortingBySingleColumnOnly {
			get { return GetValue<bool?>(GridViewBase.AllowGroupingSortingBySingleColumnOnlyProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.AllowGroupingSortingBySingleColumnOnlyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "AllowMergedGrouping"), Category("Appearance ")]
		public bool AllowMergedGrouping {
			get { return GetValue<bool>(GridViewBase.AllowMergedGroupingProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.AllowMergedGroupingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "AllowPaging"), Category("Options Pager")]
		public bool AllowPaging {
			get { return GetValue<bool>(GridViewBase.AllowPagingProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.AllowPagingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "ClipboardCopyMaxRowCountInServerMode"), Category("Options Copy")]
		public int ClipboardCopyMaxRowCountInServerMode {
			get { return GetValue<int>(GridViewBase.ClipboardCopyMaxRowCountInServerModeProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ClipboardCopyMaxRowCountInServerModeProperty, value); }
		}
		/// <summary>
		/// The Storyboard properties carry no Category attribute, so a property grid lists them
		/// outside the named groups used by the other members.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "CollapseStoryboard")]
		public Storyboard CollapseStoryboard {
			get { return GetValue<Storyboard>(GridViewBase.CollapseStoryboardProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.CollapseStoryboardProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "CurrentPageIndex"), Category("Options Pager")]
		public int CurrentPageIndex {
			get { return GetValue<int>(GridViewBase.CurrentPageIndexProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.CurrentPageIndexProperty, value); }
		}
		/// <summary>
		/// Browsable(false) keeps this property out of a property grid, though it can still be read
		/// and set from code and markup.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "DefaultGroupSummaryItemTemplate"), Category("Appearance "), Browsable(false)]
		public DataTemplate DefaultGroupSummaryItemTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.DefaultGroupSummaryItemTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.DefaultGroupSummaryItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "ExpandStoryboard")]
		public Storyboard ExpandStoryboard {
			get { return GetValue<Storyboard>(GridViewBase.ExpandStoryboardProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ExpandStoryboardProperty, value); }
		}
		/// <summary>
		/// Hidden from both the property grid and IntelliSense. Obsolete makes any use of it raise
		/// a warning pointing to DataControlBase.CurrentColumn. Code that still sets it goes
		/// through the same SetValue path as the rest.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "FocusedColumn"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use the DataControlBase.CurrentColumn property instead")]
		public GridColumn FocusedColumn {
			get { return GetValue<GridColumn>(GridViewBase.FocusedColumnProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.FocusedColumnProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupColumnSummaryElementStyle"), Category("Appearance ")]
		public Style GroupColumnSummaryElementStyle {
			get { return GetValue<Style>(GridViewBase.GroupColumnSummaryElementStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupColumnSummaryElementStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupRowStyle"), Category("Appearance ")]
		public Style GroupRowStyle {
			get { return GetValue<Style>(GridViewBase.GroupRowStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupRowStyleProperty, value); }
		}
		/// <summary>
		/// The group row appearance is split across a style, a template and a template selector,
		/// each exposed as its own property. Setting one here leaves the others untouched.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupRowTemplate"), Category("Appearance ")]
		public DataTemplate GroupRowTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.GroupRowTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupRowTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupRowTemplateSelector"), Category("Appearance ")]
		public DataTemplateSelector GroupRowTemplateSelector {
			get { return GetValue<DataTemplateSelector>(GridViewBase.GroupRowTemplateSelectorProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupRowTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupSummaryContentStyle"), Category("Appearance ")]
		public Style GroupSummaryContentStyle {
			get { return GetValue<Style>(GridViewBase.GroupSummaryContentStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupSummaryContentStyleProperty, value); }
		}
		/// <summary>
		/// Group summary items likewise have a separate template and selector pair, with the
		/// selector typed as DataTemplateSelector, so any subclass of it can be assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupSummaryItemTemplate"), Category("Appearance ")]
		public DataTemplate GroupSummaryItemTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.GroupSummaryItemTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupSummaryItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupSummaryItemTemplateSelector"), Category("Appearance ")]
		public DataTemplateSelector GroupSummaryItemTemplateSelector {
			get { return GetValue<DataTemplateSelector>(GridViewBase.GroupSummaryItemTemplateSelectorProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupSummaryItemTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupValueContentStyle"), Category("Appearance ")]
		public Style GroupValueContentStyle {
			get { return GetValue<Style>(GridViewBase.GroupValueContentStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupValueContentStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupValueTemplate"), Category("Appearance ")]
		public DataTemplate GroupValueTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.GroupValueTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupValueTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "GroupValueTemplateSelector"), Category("Appearance ")]
		public DataTemplateSelector GroupValueTemplateSelector {
			get { return GetValue<DataTemplateSelector>(GridViewBase.GroupValueTemplateSelectorProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupValueTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// The three menu flags for group footer, group panel and group row are independent
		/// booleans, each forwarded to its own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "IsGroupFooterMenuEnabled"), Category("Options Behavior")]
		public bool IsGroupFooterMenuEnabled {
			get { return GetValue<bool>(GridViewBase.IsGroupFooterMenuEnabledProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.IsGroupFooterMenuEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "IsGroupPanelMenuEnabled"), Category("Options Behavior")]
		public bool IsGroupPanelMenuEnabled {
			get { return GetValue<bool>(GridViewBase.IsGroupPanelMenuEnabledProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.IsGroupPanelMenuEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "IsGroupRowMenuEnabled"), Category("Options Behavior")]
		public bool IsGroupRowMenuEnabled {
			get { return GetValue<bool>(GridViewBase.IsGroupRowMenuEnabledProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.IsGroupRowMenuEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "MergedGroupingMode"), Category("Appearance ")]
		public MergedGroupingMode MergedGroupingMode {
			get { return GetValue<MergedGroupingMode>(GridViewBase.MergedGroupingModeProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.MergedGroupingModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "PagerNumericButtonCount"), Category("Options Pager")]
		public int PagerNumericButtonCount {
			get { return GetValue<int>(GridViewBase.PagerNumericButtonCountProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PagerNumericButtonCountProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "PageSize"), Category("Options Pager")]
		public int? PageSize {
			get { return GetValue<int?>(GridViewBase.PageSizeProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PageSizeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "PrintAllGroups"), Category("Options Print")]
		public bool PrintAllGroups {
			get { return GetValue<bool>(GridViewBase.PrintAllGroupsProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PrintAllGroupsProperty, value); }
		}
		/// <summary>
		/// The print settings for group rows mirror GroupRowStyle and GroupRowTemplate but use
		/// separate dependency properties, so screen and print appearance are set apart.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "PrintGroupRowStyle"), Category("Appearance Print")]
		public Style PrintGroupRowStyle {
			get { return GetValue<Style>(GridViewBase.PrintGroupRowStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PrintGroupRowStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "PrintGroupRowTemplate"), Category("Appearance Print")]
		public DataTemplate PrintGroupRowTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.PrintGroupRowTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PrintGroupRowTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "ShowGroupedColumns"), Category("Options View")]
		public bool ShowGroupedColumns {
			get { return GetValue<bool>(GridViewBase.ShowGroupedColumnsProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ShowGroupedColumnsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "ShowGroupPanel"), Category("Options View")]
		public bool ShowGroupPanel {
			get { return GetValue<bool>(GridViewBase.ShowGroupPanelProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ShowGroupPanelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "UseAnimationWhenExpanding"), Category("Options Behavior")]
		public bool UseAnimationWhenExpanding {
			get { return GetValue<bool>(GridViewBase.UseAnimationWhenExpandingProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.UseAnimationWhenExpandingProperty, value); }
		}
		/// <summary>
		/// The Actual-prefixed members have public setters like the rest, so a style or trigger can
		/// assign them through SetValue just as it assigns the properties they are named after.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "ActualGroupRowTemplateSelector")]
		public DataTemplateSelector ActualGroupRowTemplateSelector {
			get { return GetValue<DataTemplateSelector>(GridViewBase.ActualGroupRowTemplateSelectorProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ActualGroupRowTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "ActualGroupSummaryItemTemplateSelector")]
		public DataTemplateSelector ActualGroupSummaryItemTemplateSelector {
			get { return GetValue<DataTemplateSelector>(GridViewBase.ActualGroupSummaryItemTemplateSelectorProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ActualGroupSummaryItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Hidden from the property grid and IntelliSense like FocusedColumn, but not marked
		/// obsolete, so using it raises no warning.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "ActualShowCheckBoxSelectorInGroupRow"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public bool ActualShowCheckBoxSelectorInGroupRow {
			get { return GetValue<bool>(GridViewBase.ActualShowCheckBoxSelectorInGroupRowProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ActualShowCheckBoxSelectorInGroupRowProperty, value); }
		}
		/// <summary>
		/// IsGroupPanelTextVisible and IsGroupPanelVisible are forwarded separately from
		/// ShowGroupPanel. Nothing in this class ties their values together.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), "IsGroupPanelTextVisible")]
		public bool IsGroupPanelTextVisible {
			get { return GetValue<bool>(GridViewBase.IsGroupPanelTextVisibleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.IsGroupPanelTextVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "IsGroupPanelVisible")]
		public bool IsGroupPanelVisible {
			get { return GetValue<bool>(GridViewBase.IsGroupPanelVisibleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.IsGroupPanelVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), "VisibleColumns"), Category("Options Layout")]
		public IList<GridColumn> VisibleColumns {
			// The getter returns whatever GetValue yields for this property, typed as
			// IList<GridColumn>. Callers that change the list should not assume this class keeps a
			// copy of its own.
			get { return GetValue<IList<GridColumn>>(GridViewBase.VisibleColumnsProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.VisibleColumnsProperty, value); }
		}
	}
}
