/*
 * Exposes the settings and events of GridViewBase as strongly typed members of a style object, so
 * a grid view style can be written with ordinary property and event syntax. Each setting appears
 * twice. One member is a typed property that reads through GetValue<T> and writes through
 * SetValue. Its _Source twin is typed as MarkupExtension and goes through GetSource_ and
 * SetSource, so a binding or resource reference can stand in for a literal value. Both members of
 * a pair pass the same GridViewBase dependency property field, events forward add and remove to
 * AddHandler and RemoveHandler, and GetTargetType names GridViewBase as the type all of them
 * belong to.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Grid.TypedStyles {
	
	/// <summary>
	/// Adds, on top of GridDataViewBaseStyle, the members reached through GridViewBase. It declares
	/// no fields of its own, so every value read or written here is held by the base class behind
	/// GetValue, SetValue, GetSource_, SetSource, AddHandler and RemoveHandler.
	/// </summary>
	public class GridViewBaseStyle : GridDataViewBaseStyle {
	
		/// <summary>
		/// Reports GridViewBase as the target type. Every member below passes a GridViewBase field
		/// and every getter passes typeof(GridViewBase), so changing this type without changing
		/// those would leave the class naming one type while storing another's properties.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(GridViewBase);
		}

		/// <summary>
		/// Typed form of a setting. The getter asks GetValue for a bool under
		/// AllowDateTimeGroupIntervalMenuProperty, with typeof(GridViewBase) as the second
		/// argument, and the setter hands the value to SetValue under the same field. The generic
		/// argument fixes the type the result comes back as, so it must match the property's value
		/// type.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowDateTimeGroupIntervalMenu")]
		[Category("Options Behavior")]
		public bool AllowDateTimeGroupIntervalMenu {
			get { return GetValue<bool>(GridViewBase.AllowDateTimeGroupIntervalMenuProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.AllowDateTimeGroupIntervalMenuProperty, value); }
		}
		/// <summary>
		/// The _Source twin accepts a MarkupExtension, such as a Binding or a resource reference,
		/// instead of a literal bool. It uses the same property field as
		/// AllowDateTimeGroupIntervalMenu, so the two members describe one setting rather than two
		/// independent ones.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowDateTimeGroupIntervalMenu")]
		[Category("Options Behavior")]
		public MarkupExtension AllowDateTimeGroupIntervalMenu_Source {
			get { return GetSource_(GridViewBase.AllowDateTimeGroupIntervalMenuProperty); }
			set { SetSource(GridViewBase.AllowDateTimeGroupIntervalMenuProperty, value); }
		}
		/// <summary>
		/// Same pattern as above: a bool read through GetValue&lt;bool&gt; and written through
		/// SetValue under AllowGroupingProperty, with the _Source twin below sharing that field.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowGrouping")]
		[Category("Options Behavior")]
		public bool AllowGrouping {
			get { return GetValue<bool>(GridViewBase.AllowGroupingProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.AllowGroupingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowGrouping")]
		[Category("Options Behavior")]
		public MarkupExtension AllowGrouping_Source {
			get { return GetSource_(GridViewBase.AllowGroupingProperty); }
			set { SetSource(GridViewBase.AllowGroupingProperty, value); }
		}
		/// <summary>
		/// Unlike the bool settings, this one is read as bool?. Null is therefore a third stored
		/// state alongside true and false, and SetValue receives it unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowGroupingSortingBySingleColumnOnly")]
		[Category("Options Behavior")]
		public bool? AllowGroupingSortingBySingleColumnOnly {
			get { return GetValue<bool?>(GridViewBase.AllowGroupingSortingBySingleColumnOnlyProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.AllowGroupingSortingBySingleColumnOnlyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowGroupingSortingBySingleColumnOnly")]
		[Category("Options Behavior")]
		public MarkupExtension AllowGroupingSortingBySingleColumnOnly_Source {
			get { return GetSource_(GridViewBase.AllowGroupingSortingBySingleColumnOnlyProperty); }
			set { SetSource(GridViewBase.AllowGroupingSortingBySingleColumnOnlyProperty, value); }
		}
		/// <summary>
		/// Category strings are used exactly as written, including the trailing space in
		/// "Appearance ". Property grids group by the exact text, so a new appearance member should
		/// copy this string to land in the same group.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowMergedGrouping")]
		[Category("Appearance ")]
		public bool AllowMergedGrouping {
			get { return GetValue<bool>(GridViewBase.AllowMergedGroupingProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.AllowMergedGroupingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowMergedGrouping")]
		[Category("Appearance ")]
		public MarkupExtension AllowMergedGrouping_Source {
			get { return GetSource_(GridViewBase.AllowMergedGroupingProperty); }
			set { SetSource(GridViewBase.AllowMergedGroupingProperty, value); }
		}
		/// <summary>
		/// AllowPaging, CurrentPageIndex, PagerNumericButtonCount and PageSize all carry the
		/// "Options Pager" category. This class passes each one straight to SetValue and never
		/// checks them against one another.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowPaging")]
		[Category("Options Pager")]
		public bool AllowPaging {
			get { return GetValue<bool>(GridViewBase.AllowPagingProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.AllowPagingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"AllowPaging")]
		[Category("Options Pager")]
		public MarkupExtension AllowPaging_Source {
			get { return GetSource_(GridViewBase.AllowPagingProperty); }
			set { SetSource(GridViewBase.AllowPagingProperty, value); }
		}
		/// <summary>
		/// Read and written as int with no range check in this class. Zero, negative or very large
		/// counts reach SetValue exactly as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"ClipboardCopyMaxRowCountInServerMode")]
		[Category("Options Copy")]
		public int ClipboardCopyMaxRowCountInServerMode {
			get { return GetValue<int>(GridViewBase.ClipboardCopyMaxRowCountInServerModeProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ClipboardCopyMaxRowCountInServerModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"ClipboardCopyMaxRowCountInServerMode")]
		[Category("Options Copy")]
		public MarkupExtension ClipboardCopyMaxRowCountInServerMode_Source {
			get { return GetSource_(GridViewBase.ClipboardCopyMaxRowCountInServerModeProperty); }
			set { SetSource(GridViewBase.ClipboardCopyMaxRowCountInServerModeProperty, value); }
		}
		/// <summary>
		/// Has no Category attribute, unlike most members here. The Storyboard object is only
		/// stored in the style under CollapseStoryboardProperty; nothing in this class starts or
		/// stops it.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"CollapseStoryboard")]
		public System.Windows.Media.Animation.Storyboard CollapseStoryboard {
			get { return GetValue<System.Windows.Media.Animation.Storyboard>(GridViewBase.CollapseStoryboardProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.CollapseStoryboardProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"CollapseStoryboard")]
		public MarkupExtension CollapseStoryboard_Source {
			get { return GetSource_(GridViewBase.CollapseStoryboardProperty); }
			set { SetSource(GridViewBase.CollapseStoryboardProperty, value); }
		}
		/// <summary>
		/// A plain int with no bounds check here. For example, setting -1 or a number past the last
		/// page passes through SetValue untouched.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"CurrentPageIndex")]
		[Category("Options Pager")]
		public int CurrentPageIndex {
			get { return GetValue<int>(GridViewBase.CurrentPageIndexProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.CurrentPageIndexProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"CurrentPageIndex")]
		[Category("Options Pager")]
		public MarkupExtension CurrentPageIndex_Source {
			get { return GetSource_(GridViewBase.CurrentPageIndexProperty); }
			set { SetSource(GridViewBase.CurrentPageIndexProperty, value); }
		}
		/// <summary>
		/// Browsable(false) keeps this pair out of property grids while leaving both members usable
		/// from code and markup.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"DefaultGroupSummaryItemTemplate")]
		[Category("Appearance ")]
		[Browsable(false)]
		public DataTemplate DefaultGroupSummaryItemTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.DefaultGroupSummaryItemTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.DefaultGroupSummaryItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"DefaultGroupSummaryItemTemplate")]
		[Category("Appearance ")]
		[Browsable(false)]
		public MarkupExtension DefaultGroupSummaryItemTemplate_Source {
			get { return GetSource_(GridViewBase.DefaultGroupSummaryItemTemplateProperty); }
			set { SetSource(GridViewBase.DefaultGroupSummaryItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"ExpandStoryboard")]
		public System.Windows.Media.Animation.Storyboard ExpandStoryboard {
			get { return GetValue<System.Windows.Media.Animation.Storyboard>(GridViewBase.ExpandStoryboardProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ExpandStoryboardProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"ExpandStoryboard")]
		public MarkupExtension ExpandStoryboard_Source {
			get { return GetSource_(GridViewBase.ExpandStoryboardProperty); }
			set { SetSource(GridViewBase.ExpandStoryboardProperty, value); }
		}
		/// <summary>
		/// Obsolete with false makes callers get a warning rather than an error.
		/// EditorBrowsable(Never) and Browsable(false) hide the member from IntelliSense and from
		/// property grids, and the stored value is a GridColumn.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"FocusedColumn")]
		[Obsolete("Use the DataControlBase.CurrentColumn property instead", false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public GridColumn FocusedColumn {
			get { return GetValue<GridColumn>(GridViewBase.FocusedColumnProperty, typeof(GridViewBase)); }
			set {
#pragma warning disable 612
				SetValue(GridViewBase.FocusedColumnProperty, value);
#pragma warning restore 612
			}
		}
		/// <summary>
		/// Shares FocusedColumnProperty with FocusedColumn and carries the same Obsolete and hiding
		/// attributes, so both forms of the setting warn and stay hidden together.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"FocusedColumn")]
		[Obsolete("Use the DataControlBase.CurrentColumn property instead", false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public MarkupExtension FocusedColumn_Source {
			get { return GetSource_(GridViewBase.FocusedColumnProperty); }
			// Same warning 612 suppression as the FocusedColumn setter, scoped to the SetSource
			// call alone.
			set {
#pragma warning disable 612
				SetSource(GridViewBase.FocusedColumnProperty, value);
#pragma warning restore 612
			}
		}
		/// <summary>
		/// Style-typed settings such as this one and GroupRowStyle hold a WPF Style object. The
		/// class stores it as given and does not check its TargetType.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupColumnSummaryElementStyle")]
		[Category("Appearance ")]
		public Style GroupColumnSummaryElementStyle {
			get { return GetValue<Style>(GridViewBase.GroupColumnSummaryElementStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupColumnSummaryElementStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupColumnSummaryElementStyle")]
		[Category("Appearance ")]
		public MarkupExtension GroupColumnSummaryElementStyle_Source {
			get { return GetSource_(GridViewBase.GroupColumnSummaryElementStyleProperty); }
			set { SetSource(GridViewBase.GroupColumnSummaryElementStyleProperty, value); }
		}
		/// <summary>
		/// A Style read back through GetValue&lt;Style&gt;. A null value goes to SetValue like any
		/// other.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupRowStyle")]
		[Category("Appearance ")]
		public Style GroupRowStyle {
			get { return GetValue<Style>(GridViewBase.GroupRowStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupRowStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupRowStyle")]
		[Category("Appearance ")]
		public MarkupExtension GroupRowStyle_Source {
			get { return GetSource_(GridViewBase.GroupRowStyleProperty); }
			set { SetSource(GridViewBase.GroupRowStyleProperty, value); }
		}
		/// <summary>
		/// Holds a single DataTemplate, while the GroupRowTemplateSelector pair below holds a
		/// selector. They are separate properties, and this class stores each one without choosing
		/// between them.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupRowTemplate")]
		[Category("Appearance ")]
		public DataTemplate GroupRowTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.GroupRowTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupRowTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupRowTemplate")]
		[Category("Appearance ")]
		public MarkupExtension GroupRowTemplate_Source {
			get { return GetSource_(GridViewBase.GroupRowTemplateProperty); }
			set { SetSource(GridViewBase.GroupRowTemplateProperty, value); }
		}
		/// <summary>
		/// A DataTemplateSelector chooses a template per item at run time. Here it is only stored
		/// under GroupRowTemplateSelectorProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupRowTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector GroupRowTemplateSelector {
			get { return GetValue<DataTemplateSelector>(GridViewBase.GroupRowTemplateSelectorProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupRowTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupRowTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension GroupRowTemplateSelector_Source {
			get { return GetSource_(GridViewBase.GroupRowTemplateSelectorProperty); }
			set { SetSource(GridViewBase.GroupRowTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Begins the group summary family: a content Style, then an item template and a template
		/// selector, each with its own property field and _Source twin.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupSummaryContentStyle")]
		[Category("Appearance ")]
		public Style GroupSummaryContentStyle {
			get { return GetValue<Style>(GridViewBase.GroupSummaryContentStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupSummaryContentStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupSummaryContentStyle")]
		[Category("Appearance ")]
		public MarkupExtension GroupSummaryContentStyle_Source {
			get { return GetSource_(GridViewBase.GroupSummaryContentStyleProperty); }
			set { SetSource(GridViewBase.GroupSummaryContentStyleProperty, value); }
		}
		/// <summary>
		/// A DataTemplate for group summary items, kept apart from DefaultGroupSummaryItemTemplate,
		/// which uses a different property field and is hidden from property grids.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupSummaryItemTemplate")]
		[Category("Appearance ")]
		public DataTemplate GroupSummaryItemTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.GroupSummaryItemTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupSummaryItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupSummaryItemTemplate")]
		[Category("Appearance ")]
		public MarkupExtension GroupSummaryItemTemplate_Source {
			get { return GetSource_(GridViewBase.GroupSummaryItemTemplateProperty); }
			set { SetSource(GridViewBase.GroupSummaryItemTemplateProperty, value); }
		}
		/// <summary>
		/// Selector counterpart of GroupSummaryItemTemplate, stored under its own field.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupSummaryItemTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector GroupSummaryItemTemplateSelector {
			get { return GetValue<DataTemplateSelector>(GridViewBase.GroupSummaryItemTemplateSelectorProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupSummaryItemTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupSummaryItemTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension GroupSummaryItemTemplateSelector_Source {
			get { return GetSource_(GridViewBase.GroupSummaryItemTemplateSelectorProperty); }
			set { SetSource(GridViewBase.GroupSummaryItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Begins the group value family, which mirrors the group summary family above: Style,
		/// DataTemplate and DataTemplateSelector.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupValueContentStyle")]
		[Category("Appearance ")]
		public Style GroupValueContentStyle {
			get { return GetValue<Style>(GridViewBase.GroupValueContentStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupValueContentStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupValueContentStyle")]
		[Category("Appearance ")]
		public MarkupExtension GroupValueContentStyle_Source {
			get { return GetSource_(GridViewBase.GroupValueContentStyleProperty); }
			set { SetSource(GridViewBase.GroupValueContentStyleProperty, value); }
		}
		/// <summary>
		/// DataTemplate for the group value, stored independently of the selector that follows.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupValueTemplate")]
		[Category("Appearance ")]
		public DataTemplate GroupValueTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.GroupValueTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupValueTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupValueTemplate")]
		[Category("Appearance ")]
		public MarkupExtension GroupValueTemplate_Source {
			get { return GetSource_(GridViewBase.GroupValueTemplateProperty); }
			set { SetSource(GridViewBase.GroupValueTemplateProperty, value); }
		}
		/// <summary>
		/// Selector counterpart of GroupValueTemplate, passed straight through GetValue and
		/// SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupValueTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector GroupValueTemplateSelector {
			get { return GetValue<DataTemplateSelector>(GridViewBase.GroupValueTemplateSelectorProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.GroupValueTemplateSelectorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"GroupValueTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension GroupValueTemplateSelector_Source {
			get { return GetSource_(GridViewBase.GroupValueTemplateSelectorProperty); }
			set { SetSource(GridViewBase.GroupValueTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// IsGroupFooterMenuEnabled, IsGroupPanelMenuEnabled and IsGroupRowMenuEnabled are three
		/// separate bool settings under "Options Behavior". Setting one does not touch the others.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"IsGroupFooterMenuEnabled")]
		[Category("Options Behavior")]
		public bool IsGroupFooterMenuEnabled {
			get { return GetValue<bool>(GridViewBase.IsGroupFooterMenuEnabledProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.IsGroupFooterMenuEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"IsGroupFooterMenuEnabled")]
		[Category("Options Behavior")]
		public MarkupExtension IsGroupFooterMenuEnabled_Source {
			get { return GetSource_(GridViewBase.IsGroupFooterMenuEnabledProperty); }
			set { SetSource(GridViewBase.IsGroupFooterMenuEnabledProperty, value); }
		}
		/// <summary>
		/// Same bool pass-through, under IsGroupPanelMenuEnabledProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"IsGroupPanelMenuEnabled")]
		[Category("Options Behavior")]
		public bool IsGroupPanelMenuEnabled {
			get { return GetValue<bool>(GridViewBase.IsGroupPanelMenuEnabledProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.IsGroupPanelMenuEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"IsGroupPanelMenuEnabled")]
		[Category("Options Behavior")]
		public MarkupExtension IsGroupPanelMenuEnabled_Source {
			get { return GetSource_(GridViewBase.IsGroupPanelMenuEnabledProperty); }
			set { SetSource(GridViewBase.IsGroupPanelMenuEnabledProperty, value); }
		}
		/// <summary>
		/// Same bool pass-through, under IsGroupRowMenuEnabledProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"IsGroupRowMenuEnabled")]
		[Category("Options Behavior")]
		public bool IsGroupRowMenuEnabled {
			get { return GetValue<bool>(GridViewBase.IsGroupRowMenuEnabledProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.IsGroupRowMenuEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"IsGroupRowMenuEnabled")]
		[Category("Options Behavior")]
		public MarkupExtension IsGroupRowMenuEnabled_Source {
			get { return GetSource_(GridViewBase.IsGroupRowMenuEnabledProperty); }
			set { SetSource(GridViewBase.IsGroupRowMenuEnabledProperty, value); }
		}
		/// <summary>
		/// Read back with GetValue&lt;MergedGroupingMode&gt;, so the generic argument must stay
		/// this enum type. This pair and AllowMergedGrouping are separate properties, and nothing
		/// here ties one to the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"MergedGroupingMode")]
		[Category("Appearance ")]
		public MergedGroupingMode MergedGroupingMode {
			get { return GetValue<MergedGroupingMode>(GridViewBase.MergedGroupingModeProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.MergedGroupingModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"MergedGroupingMode")]
		[Category("Appearance ")]
		public MarkupExtension MergedGroupingMode_Source {
			get { return GetSource_(GridViewBase.MergedGroupingModeProperty); }
			set { SetSource(GridViewBase.MergedGroupingModeProperty, value); }
		}
		/// <summary>
		/// An int under "Options Pager" with no range check here. A zero or negative count is
		/// stored as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"PagerNumericButtonCount")]
		[Category("Options Pager")]
		public int PagerNumericButtonCount {
			get { return GetValue<int>(GridViewBase.PagerNumericButtonCountProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PagerNumericButtonCountProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"PagerNumericButtonCount")]
		[Category("Options Pager")]
		public MarkupExtension PagerNumericButtonCount_Source {
			get { return GetSource_(GridViewBase.PagerNumericButtonCountProperty); }
			set { SetSource(GridViewBase.PagerNumericButtonCountProperty, value); }
		}
		/// <summary>
		/// Read as int?, so null can be stored as a value distinct from any number. Zero or
		/// negative sizes are not rejected before SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"PageSize")]
		[Category("Options Pager")]
		public int? PageSize {
			get { return GetValue<int?>(GridViewBase.PageSizeProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PageSizeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"PageSize")]
		[Category("Options Pager")]
		public MarkupExtension PageSize_Source {
			get { return GetSource_(GridViewBase.PageSizeProperty); }
			set { SetSource(GridViewBase.PageSizeProperty, value); }
		}
		/// <summary>
		/// The only member in the "Options Print" category. The print appearance members below use
		/// the separate "Appearance Print" category.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"PrintAllGroups")]
		[Category("Options Print")]
		public bool PrintAllGroups {
			get { return GetValue<bool>(GridViewBase.PrintAllGroupsProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PrintAllGroupsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"PrintAllGroups")]
		[Category("Options Print")]
		public MarkupExtension PrintAllGroups_Source {
			get { return GetSource_(GridViewBase.PrintAllGroupsProperty); }
			set { SetSource(GridViewBase.PrintAllGroupsProperty, value); }
		}
		/// <summary>
		/// Print counterpart of GroupRowStyle, with its own property field. Setting one leaves the
		/// other unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"PrintGroupRowStyle")]
		[Category("Appearance Print")]
		public Style PrintGroupRowStyle {
			get { return GetValue<Style>(GridViewBase.PrintGroupRowStyleProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PrintGroupRowStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"PrintGroupRowStyle")]
		[Category("Appearance Print")]
		public MarkupExtension PrintGroupRowStyle_Source {
			get { return GetSource_(GridViewBase.PrintGroupRowStyleProperty); }
			set { SetSource(GridViewBase.PrintGroupRowStyleProperty, value); }
		}
		/// <summary>
		/// Print counterpart of GroupRowTemplate. No print selector is declared here, so only a
		/// fixed template can be supplied for printing through this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"PrintGroupRowTemplate")]
		[Category("Appearance Print")]
		public DataTemplate PrintGroupRowTemplate {
			get { return GetValue<DataTemplate>(GridViewBase.PrintGroupRowTemplateProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.PrintGroupRowTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"PrintGroupRowTemplate")]
		[Category("Appearance Print")]
		public MarkupExtension PrintGroupRowTemplate_Source {
			get { return GetSource_(GridViewBase.PrintGroupRowTemplateProperty); }
			set { SetSource(GridViewBase.PrintGroupRowTemplateProperty, value); }
		}
		/// <summary>
		/// ShowGroupedColumns and ShowGroupPanel are independent bool settings under "Options
		/// View", each with its own _Source twin.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"ShowGroupedColumns")]
		[Category("Options View")]
		public bool ShowGroupedColumns {
			get { return GetValue<bool>(GridViewBase.ShowGroupedColumnsProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ShowGroupedColumnsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"ShowGroupedColumns")]
		[Category("Options View")]
		public MarkupExtension ShowGroupedColumns_Source {
			get { return GetSource_(GridViewBase.ShowGroupedColumnsProperty); }
			set { SetSource(GridViewBase.ShowGroupedColumnsProperty, value); }
		}
		/// <summary>
		/// Same bool pass-through, under ShowGroupPanelProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"ShowGroupPanel")]
		[Category("Options View")]
		public bool ShowGroupPanel {
			get { return GetValue<bool>(GridViewBase.ShowGroupPanelProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.ShowGroupPanelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"ShowGroupPanel")]
		[Category("Options View")]
		public MarkupExtension ShowGroupPanel_Source {
			get { return GetSource_(GridViewBase.ShowGroupPanelProperty); }
			set { SetSource(GridViewBase.ShowGroupPanelProperty, value); }
		}
		/// <summary>
		/// Stored apart from ExpandStoryboard and CollapseStoryboard. This class does not link the
		/// flag to those storyboards.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"UseAnimationWhenExpanding")]
		[Category("Options Behavior")]
		public bool UseAnimationWhenExpanding {
			get { return GetValue<bool>(GridViewBase.UseAnimationWhenExpandingProperty, typeof(GridViewBase)); }
			set { SetValue(GridViewBase.UseAnimationWhenExpandingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(GridViewBase), @"UseAnimationWhenExpanding")]
		[Category("Options Behavior")]
		public MarkupExtension UseAnimationWhenExpanding_Source {
			get { return GetSource_(GridViewBase.UseAnimationWhenExpandingProperty); }
			set { SetSource(GridViewBase.UseAnimationWhenExpandingProperty, value); }
		}

		#region "Events"
		/// <summary>
		/// Event accessors keep no delegate in this class. The add accessor passes the handler to
		/// AddHandler with GridViewBase.CellValueChangedEvent, and remove passes it to
		/// RemoveHandler with the same field, so both accessors must keep naming one field.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"CellValueChanged")]
		[Category("Behavior")]
		public event CellValueChangedEventHandler CellValueChanged {
			add { AddHandler(GridViewBase.CellValueChangedEvent, value); }
			remove { RemoveHandler(GridViewBase.CellValueChangedEvent, value); }
		}
		/// <summary>
		/// Uses CellValueChangedEventHandler, the same delegate type as CellValueChanged. A handler
		/// written for one fits the other, but the two go to different event fields.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"CellValueChanging")]
		[Category("Behavior")]
		public event CellValueChangedEventHandler CellValueChanging {
			add { AddHandler(GridViewBase.CellValueChangingEvent, value); }
			remove { RemoveHandler(GridViewBase.CellValueChangingEvent, value); }
		}
		/// <summary>
		/// Obsolete with false and hidden by EditorBrowsable(Never) and Browsable(false), like
		/// FocusedColumn. Subscribing still forwards to AddHandler with CopyingToClipboardEvent.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"CopyingToClipboard")]
		[Category("Behavior")]
		[Obsolete("Use the GridControl.CopyingToClipboard event instead", false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public event CopyingToClipboardEventHandler CopyingToClipboard {
			add { AddHandler(GridViewBase.CopyingToClipboardEvent, value); }
			remove { RemoveHandler(GridViewBase.CopyingToClipboardEvent, value); }
		}
		/// <summary>
		/// HiddenEditor and ShownEditor share EditorEventHandler and differ only in the
		/// GridViewBase event field they forward to.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"HiddenEditor")]
		[Category("Behavior")]
		public event EditorEventHandler HiddenEditor {
			add { AddHandler(GridViewBase.HiddenEditorEvent, value); }
			remove { RemoveHandler(GridViewBase.HiddenEditorEvent, value); }
		}
		/// <summary>
		/// Forwards to InvalidRowExceptionEvent with its own delegate type,
		/// InvalidRowExceptionEventHandler.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"InvalidRowException")]
		[Category("Behavior")]
		public event InvalidRowExceptionEventHandler InvalidRowException {
			add { AddHandler(GridViewBase.InvalidRowExceptionEvent, value); }
			remove { RemoveHandler(GridViewBase.InvalidRowExceptionEvent, value); }
		}
		/// <summary>
		/// RowCanceled and RowUpdated share RowEventHandler, so a single method can serve both
		/// while still being added to each field separately.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"RowCanceled")]
		[Category("Behavior")]
		public event RowEventHandler RowCanceled {
			add { AddHandler(GridViewBase.RowCanceledEvent, value); }
			remove { RemoveHandler(GridViewBase.RowCanceledEvent, value); }
		}
		/// <summary>
		/// Same forwarding as RowCanceled, under RowUpdatedEvent.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"RowUpdated")]
		[Category("Behavior")]
		public event RowEventHandler RowUpdated {
			add { AddHandler(GridViewBase.RowUpdatedEvent, value); }
			remove { RemoveHandler(GridViewBase.RowUpdatedEvent, value); }
		}
		/// <summary>
		/// Obsolete and hidden, and unlike the other events it has no Category attribute. The
		/// accessors still forward to SelectionChangedEvent.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"SelectionChanged")]
		[Obsolete("Use the GridControl.SelectionChanged event instead", false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public event GridSelectionChangedEventHandler SelectionChanged {
			add { AddHandler(GridViewBase.SelectionChangedEvent, value); }
			remove { RemoveHandler(GridViewBase.SelectionChangedEvent, value); }
		}
		/// <summary>
		/// Uses its own ShowingEditorEventHandler type, distinct from the EditorEventHandler used
		/// by HiddenEditor and ShownEditor.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"ShowingEditor")]
		[Category("Behavior")]
		public event ShowingEditorEventHandler ShowingEditor {
			add { AddHandler(GridViewBase.ShowingEditorEvent, value); }
			remove { RemoveHandler(GridViewBase.ShowingEditorEvent, value); }
		}
		/// <summary>
		/// Forwards to ShownEditorEvent with EditorEventHandler, the same delegate type as
		/// HiddenEditor.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridViewBase), @"ShownEditor")]
		[Category("Behavior")]
		public event EditorEventHandler ShownEditor {
			add { AddHandler(GridViewBase.ShownEditorEvent, value); }
			remove { RemoveHandler(GridViewBase.ShownEditorEvent, value); }
		}
		#endregion
	}
}
