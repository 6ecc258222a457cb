/*
 * Exposes the dependency properties of TableView as typed CLR properties on a trigger extension,
 * so the grid's table-view options can be read and set through ordinary property syntax. Each
 * getter calls the inherited generic GetValue with the matching static field from TableView and
 * typeof(TableView), and the type argument fixes the result type. Each setter hands the value to
 * the inherited SetValue, keyed by the same field. The class holds no fields of its own, so all
 * storage goes through the base class, and no call order is required. The attributes only shape
 * designer and editor presentation: Category groups entries in property grids, Browsable(false)
 * and EditorBrowsable(Never) hide members, and DXTypedStyleDescription pairs typeof(TableView)
 * with each property's name.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Utils;
using System.Windows.Media;
using DevExpress.Xpf.Core;
using System.ComponentModel;
using DevExpress.Export;
using System.Windows.Markup;
using DevExpress.Xpf.Core.ConditionalFormatting;
using System.Windows.Media.Animation;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Derives from GridViewBaseTriggerExtension, which supplies the GetValue and SetValue helpers
	/// used below. This class adds only the members whose backing fields are declared on TableView,
	/// which is why every accessor passes typeof(TableView) as its second argument.
	/// </summary>
	public class TableViewTriggerExtension : GridViewBaseTriggerExtension {
		/// <summary>
		/// Grouped under "Options Bands" in property grids. Because the getter calls
		/// GetValue&lt;bool&gt;, the result is a plain bool and can't be null.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"AllowAdvancedHorizontalNavigation")]
		public bool AllowAdvancedHorizontalNavigation { get { return GetValue<bool>(TableView.AllowAdvancedHorizontalNavigationProperty, typeof(TableView)); } set { SetValue(TableView.AllowAdvancedHorizontalNavigationProperty, value); } }
		/// <summary>
		/// This is the vertical counterpart of the flag above, in the same category. Each flag is
		/// keyed by its own TableView field, so the two are independent properties.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"AllowAdvancedVerticalNavigation")]
		public bool AllowAdvancedVerticalNavigation { get { return GetValue<bool>(TableView.AllowAdvancedVerticalNavigationProperty, typeof(TableView)); } set { SetValue(TableView.AllowAdvancedVerticalNavigationProperty, value); } }
		/// <summary>
		/// The setter forwards the incoming bool straight to SetValue, keyed by
		/// TableView.AllowBandMovingProperty. This wrapper does no validation of its own.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"AllowBandMoving")]
		public bool AllowBandMoving { get { return GetValue<bool>(TableView.AllowBandMovingProperty, typeof(TableView)); } set { SetValue(TableView.AllowBandMovingProperty, value); } }
		/// <summary>
		/// This is another "Options Bands" flag. Both accessors use the same TableView field, which
		/// keeps the getter and setter symmetrical.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"AllowBandMultiRow")]
		public bool AllowBandMultiRow { get { return GetValue<bool>(TableView.AllowBandMultiRowProperty, typeof(TableView)); } set { SetValue(TableView.AllowBandMultiRowProperty, value); } }
		/// <summary>
		/// This flag sits in the "Options Bands" category. GetValue&lt;bool&gt; gives a
		/// non-nullable result, so callers need no null check.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"AllowBandResizing")]
		public bool AllowBandResizing { get { return GetValue<bool>(TableView.AllowBandResizingProperty, typeof(TableView)); } set { SetValue(TableView.AllowBandResizingProperty, value); } }
		/// <summary>
		/// This is the first member of the "BestFit" category. BestFitArea, BestFitMaxRowCount and
		/// BestFitMode below share the same category string.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(TableView),"AllowBestFit")]
		public bool AllowBestFit { get { return GetValue<bool>(TableView.AllowBestFitProperty, typeof(TableView)); } set { SetValue(TableView.AllowBestFitProperty, value); } }
		/// <summary>
		/// Listed under "Options View". AllowGroupSummaryCascadeUpdate further down is a separate
		/// field in the same category.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"AllowCascadeUpdate")]
		public bool AllowCascadeUpdate { get { return GetValue<bool>(TableView.AllowCascadeUpdateProperty, typeof(TableView)); } set { SetValue(TableView.AllowCascadeUpdateProperty, value); } }
		/// <summary>
		/// This sits in "Options Layout" with the row-fixing and fixed-column members below. The
		/// bool passes through unchanged to SetValue.
		/// </summary>
		[Category("Options Layout"), DXTypedStyleDescription(typeof(TableView),"AllowCellMerge")]
		public bool AllowCellMerge { get { return GetValue<bool>(TableView.AllowCellMergeProperty, typeof(TableView)); } set { SetValue(TableView.AllowCellMergeProperty, value); } }
		/// <summary>
		/// The "Options Bands" group continues here. The wrapper reads and writes only
		/// TableView.AllowChangeBandParentProperty.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"AllowChangeBandParent")]
		public bool AllowChangeBandParent { get { return GetValue<bool>(TableView.AllowChangeBandParentProperty, typeof(TableView)); } set { SetValue(TableView.AllowChangeBandParentProperty, value); } }
		/// <summary>
		/// This is kept distinct from AllowChangeBandParent above. Each property is keyed by its
		/// own TableView field, so setting one does not touch the other.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"AllowChangeColumnParent")]
		public bool AllowChangeColumnParent { get { return GetValue<bool>(TableView.AllowChangeColumnParentProperty, typeof(TableView)); } set { SetValue(TableView.AllowChangeColumnParentProperty, value); } }
		/// <summary>
		/// This opens the "Conditional Formatting" category. Several flags, durations and
		/// FormatInfoCollection members further down share it.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"AllowConditionalFormattingManager")]
		public bool AllowConditionalFormattingManager { get { return GetValue<bool>(TableView.AllowConditionalFormattingManagerProperty, typeof(TableView)); } set { SetValue(TableView.AllowConditionalFormattingManagerProperty, value); } }
		/// <summary>
		/// This is a "Conditional Formatting" flag. It is typed bool, so the getter cannot yield
		/// null.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"AllowConditionalFormattingMenu")]
		public bool AllowConditionalFormattingMenu { get { return GetValue<bool>(TableView.AllowConditionalFormattingMenuProperty, typeof(TableView)); } set { SetValue(TableView.AllowConditionalFormattingMenuProperty, value); } }
		/// <summary>
		/// This carries no Category, so property grids place it in their default group. It is typed
		/// bool?, so GetValue&lt;bool?&gt; can return null as a third state alongside true and
		/// false.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowCountTotalSummary")]
		public bool? AllowCountTotalSummary { get { return GetValue<bool?>(TableView.AllowCountTotalSummaryProperty, typeof(TableView)); } set { SetValue(TableView.AllowCountTotalSummaryProperty, value); } }
		/// <summary>
		/// This belongs to the "Conditional Formatting" group. The setter passes the bool to
		/// SetValue without any checks.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"AllowDataUpdateFormatConditionMenu")]
		public bool AllowDataUpdateFormatConditionMenu { get { return GetValue<bool>(TableView.AllowDataUpdateFormatConditionMenuProperty, typeof(TableView)); } set { SetValue(TableView.AllowDataUpdateFormatConditionMenuProperty, value); } }
		/// <summary>
		/// This is the first "Options Behavior" member. The others in that category are spread
		/// through the class rather than kept together.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(TableView),"AllowFixedColumnMenu")]
		public bool AllowFixedColumnMenu { get { return GetValue<bool>(TableView.AllowFixedColumnMenuProperty, typeof(TableView)); } set { SetValue(TableView.AllowFixedColumnMenuProperty, value); } }
		/// <summary>
		/// This is typed DevExpress.Utils.DefaultBoolean rather than bool, so it can hold the
		/// enum's full set of values instead of just true and false.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"AllowFixedGroups")]
		public DevExpress.Utils.DefaultBoolean AllowFixedGroups { get { return GetValue<DevExpress.Utils.DefaultBoolean>(TableView.AllowFixedGroupsProperty, typeof(TableView)); } set { SetValue(TableView.AllowFixedGroupsProperty, value); } }
		/// <summary>
		/// This is a separate flag from AllowCascadeUpdate above, under "Options View". Each one
		/// reads and writes only its own TableView field.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"AllowGroupSummaryCascadeUpdate")]
		public bool AllowGroupSummaryCascadeUpdate { get { return GetValue<bool>(TableView.AllowGroupSummaryCascadeUpdateProperty, typeof(TableView)); } set { SetValue(TableView.AllowGroupSummaryCascadeUpdateProperty, value); } }
		/// <summary>
		/// This sits in "Options Behavior". The getter unboxes through GetValue&lt;bool&gt;, so the
		/// result is always a plain bool.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(TableView),"AllowHorizontalScrollingVirtualization")]
		public bool AllowHorizontalScrollingVirtualization { get { return GetValue<bool>(TableView.AllowHorizontalScrollingVirtualizationProperty, typeof(TableView)); } set { SetValue(TableView.AllowHorizontalScrollingVirtualizationProperty, value); } }
		/// <summary>
		/// This is the first member of the "Master-Detail" category. ExpandDetailButtonWidth,
		/// RowDetailsVisibilityMode and ShowDetailButtons share the same category string.
		/// </summary>
		[Category("Master-Detail"), DXTypedStyleDescription(typeof(TableView),"AllowMasterDetail")]
		public bool AllowMasterDetail { get { return GetValue<bool>(TableView.AllowMasterDetailProperty, typeof(TableView)); } set { SetValue(TableView.AllowMasterDetailProperty, value); } }
		/// <summary>
		/// This "Options Behavior" flag is forwarded as-is to SetValue, keyed by
		/// TableView.AllowPartialGroupingProperty.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(TableView),"AllowPartialGrouping")]
		public bool AllowPartialGrouping { get { return GetValue<bool>(TableView.AllowPartialGroupingProperty, typeof(TableView)); } set { SetValue(TableView.AllowPartialGroupingProperty, value); } }
		/// <summary>
		/// This is an "Options View" flag. The scroll-animation members further down are separate
		/// fields in the same category.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"AllowPerPixelScrolling")]
		public bool AllowPerPixelScrolling { get { return GetValue<bool>(TableView.AllowPerPixelScrollingProperty, typeof(TableView)); } set { SetValue(TableView.AllowPerPixelScrollingProperty, value); } }
		/// <summary>
		/// This opens the "Options Print" category. The print styles and templates use a different
		/// category string, "Appearance Print".
		/// </summary>
		[Category("Options Print"), DXTypedStyleDescription(typeof(TableView),"AllowPrintColumnHeaderImage")]
		public bool AllowPrintColumnHeaderImage { get { return GetValue<bool>(TableView.AllowPrintColumnHeaderImageProperty, typeof(TableView)); } set { SetValue(TableView.AllowPrintColumnHeaderImageProperty, value); } }
		/// <summary>
		/// This uses DefaultBoolean rather than bool, like AllowPrintEmptyDetails and
		/// PrintAllDetails below, so it is not limited to two values.
		/// </summary>
		[Category("Options Print"), DXTypedStyleDescription(typeof(TableView),"AllowPrintDetails")]
		public DevExpress.Utils.DefaultBoolean AllowPrintDetails { get { return GetValue<DevExpress.Utils.DefaultBoolean>(TableView.AllowPrintDetailsProperty, typeof(TableView)); } set { SetValue(TableView.AllowPrintDetailsProperty, value); } }
		/// <summary>
		/// This is another DefaultBoolean print option. The getter's type argument must match
		/// DefaultBoolean, the type used in the declaration.
		/// </summary>
		[Category("Options Print"), DXTypedStyleDescription(typeof(TableView),"AllowPrintEmptyDetails")]
		public DevExpress.Utils.DefaultBoolean AllowPrintEmptyDetails { get { return GetValue<DevExpress.Utils.DefaultBoolean>(TableView.AllowPrintEmptyDetailsProperty, typeof(TableView)); } set { SetValue(TableView.AllowPrintEmptyDetailsProperty, value); } }
		/// <summary>
		/// This sits in "Options Behavior". The setter performs no checks; it hands the bool
		/// directly to SetValue.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(TableView),"AllowResizing")]
		public bool AllowResizing { get { return GetValue<bool>(TableView.AllowResizingProperty, typeof(TableView)); } set { SetValue(TableView.AllowResizingProperty, value); } }
		/// <summary>
		/// The name reads like a flag, but the type is the RowFixingPosition enum, so the getter
		/// calls GetValue&lt;RowFixingPosition&gt; rather than GetValue&lt;bool&gt;.
		/// </summary>
		[Category("Options Layout"), DXTypedStyleDescription(typeof(TableView),"AllowRowFixing")]
		public RowFixingPosition AllowRowFixing { get { return GetValue<RowFixingPosition>(TableView.AllowRowFixingProperty, typeof(TableView)); } set { SetValue(TableView.AllowRowFixingProperty, value); } }
		/// <summary>
		/// This is an "Options View" flag, separate from ScrollAnimationDuration and
		/// ScrollAnimationMode declared further down.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"AllowScrollAnimation")]
		public bool AllowScrollAnimation { get { return GetValue<bool>(TableView.AllowScrollAnimationProperty, typeof(TableView)); } set { SetValue(TableView.AllowScrollAnimationProperty, value); } }
		/// <summary>
		/// This "Options Behavior" flag reads and writes only TableView.AllowScrollHeadersProperty.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(TableView),"AllowScrollHeaders")]
		public bool AllowScrollHeaders { get { return GetValue<bool>(TableView.AllowScrollHeadersProperty, typeof(TableView)); } set { SetValue(TableView.AllowScrollHeadersProperty, value); } }
		/// <summary>
		/// This category string contains a trailing space, and property grids group by the exact
		/// string, so the entry appears under that precise name together with the other "Appearance
		/// " members. Brush is a reference type, so null passes through both accessors unchanged.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"AlternateRowBackground")]
		public System.Windows.Media.Brush AlternateRowBackground { get { return GetValue<System.Windows.Media.Brush>(TableView.AlternateRowBackgroundProperty, typeof(TableView)); } set { SetValue(TableView.AlternateRowBackgroundProperty, value); } }
		/// <summary>
		/// This is an int with no range check in the wrapper. Zero, negative or very large values
		/// reach SetValue unaltered.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"AlternationCount")]
		public int AlternationCount { get { return GetValue<int>(TableView.AlternationCountProperty, typeof(TableView)); } set { SetValue(TableView.AlternationCountProperty, value); } }
		/// <summary>
		/// This "Conditional Formatting" flag sits alongside
		/// ConditionalFormattingTransitionDuration further down, which is typed Duration.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"AnimateConditionalFormattingTransition")]
		public bool AnimateConditionalFormattingTransition { get { return GetValue<bool>(TableView.AnimateConditionalFormattingTransitionProperty, typeof(TableView)); } set { SetValue(TableView.AnimateConditionalFormattingTransitionProperty, value); } }
		/// <summary>
		/// This holds a System.Windows.Style, a reference type. Assigning null passes null straight
		/// to SetValue.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"AutoFilterRowCellStyle")]
		public System.Windows.Style AutoFilterRowCellStyle { get { return GetValue<System.Windows.Style>(TableView.AutoFilterRowCellStyleProperty, typeof(TableView)); } set { SetValue(TableView.AutoFilterRowCellStyleProperty, value); } }
		/// <summary>
		/// This "Options Behavior" flag is typed bool, so the getter can't return null.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(TableView),"AutoMoveRowFocus")]
		public bool AutoMoveRowFocus { get { return GetValue<bool>(TableView.AutoMoveRowFocusProperty, typeof(TableView)); } set { SetValue(TableView.AutoMoveRowFocusProperty, value); } }
		/// <summary>
		/// This is separate from PrintAutoWidth further down, which sits in "Options Print" and has
		/// its own TableView field.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(TableView),"AutoWidth")]
		public bool AutoWidth { get { return GetValue<bool>(TableView.AutoWidthProperty, typeof(TableView)); } set { SetValue(TableView.AutoWidthProperty, value); } }
		/// <summary>
		/// This is typed Brush despite the "Color" in its name. A null brush passes through the
		/// wrapper unchanged.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"BandCellSeparatorColor")]
		public System.Windows.Media.Brush BandCellSeparatorColor { get { return GetValue<System.Windows.Media.Brush>(TableView.BandCellSeparatorColorProperty, typeof(TableView)); } set { SetValue(TableView.BandCellSeparatorColorProperty, value); } }
		/// <summary>
		/// This is a companion to BandCellSeparatorColor above. It is also a Brush keyed by its own
		/// TableView field.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"BandHeaderSeparatorColor")]
		public System.Windows.Media.Brush BandHeaderSeparatorColor { get { return GetValue<System.Windows.Media.Brush>(TableView.BandHeaderSeparatorColorProperty, typeof(TableView)); } set { SetValue(TableView.BandHeaderSeparatorColorProperty, value); } }
		/// <summary>
		/// This "Options Bands" member is a DataTemplate. The wrapper neither copies nor inspects
		/// the template; it only forwards it.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"BandHeaderTemplate")]
		public System.Windows.DataTemplate BandHeaderTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.BandHeaderTemplateProperty, typeof(TableView)); } set { SetValue(TableView.BandHeaderTemplateProperty, value); } }
		/// <summary>
		/// This holds a DataTemplateSelector, which sits in the same category as BandHeaderTemplate
		/// but is kept in its own field.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"BandHeaderTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector BandHeaderTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.BandHeaderTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.BandHeaderTemplateSelectorProperty, value); } }
		/// <summary>
		/// This is a DataTemplate under "Options Bands". The getter casts through
		/// GetValue&lt;DataTemplate&gt;, so it yields either a template or null.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"BandHeaderToolTipTemplate")]
		public System.Windows.DataTemplate BandHeaderToolTipTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.BandHeaderToolTipTemplateProperty, typeof(TableView)); } set { SetValue(TableView.BandHeaderToolTipTemplateProperty, value); } }
		/// <summary>
		/// This is a double with no bounds check in this class. Any value, including NaN or a
		/// negative one, reaches SetValue as given.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"BandSeparatorWidth")]
		public double BandSeparatorWidth { get { return GetValue<double>(TableView.BandSeparatorWidthProperty, typeof(TableView)); } set { SetValue(TableView.BandSeparatorWidthProperty, value); } }
		/// <summary>
		/// The property's type is the BestFitArea enum, which shares the property's name. The type
		/// argument to GetValue selects the enum.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(TableView),"BestFitArea")]
		public BestFitArea BestFitArea { get { return GetValue<BestFitArea>(TableView.BestFitAreaProperty, typeof(TableView)); } set { SetValue(TableView.BestFitAreaProperty, value); } }
		/// <summary>
		/// This int is grouped under "BestFit". The wrapper applies no minimum or maximum before
		/// forwarding the value.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(TableView),"BestFitMaxRowCount")]
		public int BestFitMaxRowCount { get { return GetValue<int>(TableView.BestFitMaxRowCountProperty, typeof(TableView)); } set { SetValue(TableView.BestFitMaxRowCountProperty, value); } }
		/// <summary>
		/// The type is written fully qualified as DevExpress.Xpf.Core.BestFitMode, which names the
		/// enum the getter returns.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(TableView),"BestFitMode")]
		public DevExpress.Xpf.Core.BestFitMode BestFitMode { get { return GetValue<DevExpress.Xpf.Core.BestFitMode>(TableView.BestFitModeProperty, typeof(TableView)); } set { SetValue(TableView.BestFitModeProperty, value); } }
		/// <summary>
		/// Hidden from property grids by Browsable(false) and from editor completion lists by
		/// EditorBrowsable(Never), yet it stays public and settable in code.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DXTypedStyleDescription(typeof(TableView),"CheckBoxSelectorColumnHeaderTemplate")]
		public System.Windows.DataTemplate CheckBoxSelectorColumnHeaderTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.CheckBoxSelectorColumnHeaderTemplateProperty, typeof(TableView)); } set { SetValue(TableView.CheckBoxSelectorColumnHeaderTemplateProperty, value); } }
		/// <summary>
		/// This double is grouped under "Options Selection" with ShowCheckBoxSelectorColumn and the
		/// related flags further down.
		/// </summary>
		[Category("Options Selection"), DXTypedStyleDescription(typeof(TableView),"CheckBoxSelectorColumnWidth")]
		public double CheckBoxSelectorColumnWidth { get { return GetValue<double>(TableView.CheckBoxSelectorColumnWidthProperty, typeof(TableView)); } set { SetValue(TableView.CheckBoxSelectorColumnWidthProperty, value); } }
		/// <summary>
		/// This is a ControlTemplate, not a DataTemplate, so the getter's type argument is
		/// ControlTemplate.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"ColumnBandChooserTemplate")]
		public System.Windows.Controls.ControlTemplate ColumnBandChooserTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(TableView.ColumnBandChooserTemplateProperty, typeof(TableView)); } set { SetValue(TableView.ColumnBandChooserTemplateProperty, value); } }
		/// <summary>
		/// Hidden from property grids. It holds an IComparer&lt;BandBase&gt;, an object, so null
		/// can be stored and returned.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(TableView),"ColumnChooserBandsSortOrderComparer")]
		public System.Collections.Generic.IComparer<BandBase> ColumnChooserBandsSortOrderComparer { get { return GetValue<System.Collections.Generic.IComparer<BandBase>>(TableView.ColumnChooserBandsSortOrderComparerProperty, typeof(TableView)); } set { SetValue(TableView.ColumnChooserBandsSortOrderComparerProperty, value); } }
		/// <summary>
		/// This is typed as an enum that shares the property's name. The getter returns that enum
		/// directly from GetValue.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"CompactFilterElementShowMode")]
		public CompactFilterElementShowMode CompactFilterElementShowMode { get { return GetValue<CompactFilterElementShowMode>(TableView.CompactFilterElementShowModeProperty, typeof(TableView)); } set { SetValue(TableView.CompactFilterElementShowModeProperty, value); } }
		/// <summary>
		/// This is a non-generic IEnumerable, so any sequence type can be assigned. The wrapper
		/// leaves the sequence as it is and does not enumerate it.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"CompactModeFilterItemsSource")]
		public System.Collections.IEnumerable CompactModeFilterItemsSource { get { return GetValue<System.Collections.IEnumerable>(TableView.CompactModeFilterItemsSourceProperty, typeof(TableView)); } set { SetValue(TableView.CompactModeFilterItemsSourceProperty, value); } }
		/// <summary>
		/// This is one of three "Compact" enum settings declared next to each other, and each is
		/// keyed by its own TableView field.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"CompactPanelShowMode")]
		public CompactPanelShowMode CompactPanelShowMode { get { return GetValue<CompactPanelShowMode>(TableView.CompactPanelShowModeProperty, typeof(TableView)); } set { SetValue(TableView.CompactPanelShowModeProperty, value); } }
		/// <summary>
		/// This enum completes the compact filter, panel and sort trio. None of the three accessors
		/// reads any of the others.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"CompactSortElementShowMode")]
		public CompactSortElementShowMode CompactSortElementShowMode { get { return GetValue<CompactSortElementShowMode>(TableView.CompactSortElementShowModeProperty, typeof(TableView)); } set { SetValue(TableView.CompactSortElementShowModeProperty, value); } }
		/// <summary>
		/// This DataTemplate sits in the "Appearance " group despite relating to conditional
		/// formatting; the category string is what decides the grouping.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"ConditionalFormattingManagerServiceTemplate")]
		public System.Windows.DataTemplate ConditionalFormattingManagerServiceTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.ConditionalFormattingManagerServiceTemplateProperty, typeof(TableView)); } set { SetValue(TableView.ConditionalFormattingManagerServiceTemplateProperty, value); } }
		/// <summary>
		/// This is a System.Windows.Duration, a struct, so the getter always returns a value and
		/// never null.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"ConditionalFormattingTransitionDuration")]
		public System.Windows.Duration ConditionalFormattingTransitionDuration { get { return GetValue<System.Windows.Duration>(TableView.ConditionalFormattingTransitionDurationProperty, typeof(TableView)); } set { SetValue(TableView.ConditionalFormattingTransitionDurationProperty, value); } }
		/// <summary>
		/// This is a DataTemplate separate from DataRowTemplate below. Each is stored under its own
		/// TableView field.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"DataRowCompactTemplate")]
		public System.Windows.DataTemplate DataRowCompactTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.DataRowCompactTemplateProperty, typeof(TableView)); } set { SetValue(TableView.DataRowCompactTemplateProperty, value); } }
		/// <summary>
		/// This DataTemplate is read and written through TableView.DataRowTemplateProperty only.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"DataRowTemplate")]
		public System.Windows.DataTemplate DataRowTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.DataRowTemplateProperty, typeof(TableView)); } set { SetValue(TableView.DataRowTemplateProperty, value); } }
		/// <summary>
		/// This selector is distinct from ActualDataRowTemplateSelector near the end, which uses a
		/// different TableView field.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"DataRowTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector DataRowTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.DataRowTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.DataRowTemplateSelectorProperty, value); } }
		/// <summary>
		/// This Duration is one of three data-update animation timings (hide, hold and show)
		/// declared next to each other.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"DataUpdateAnimationHideDuration")]
		public System.Windows.Duration DataUpdateAnimationHideDuration { get { return GetValue<System.Windows.Duration>(TableView.DataUpdateAnimationHideDurationProperty, typeof(TableView)); } set { SetValue(TableView.DataUpdateAnimationHideDurationProperty, value); } }
		/// <summary>
		/// This is the middle Duration of the trio. Like the others, it forwards the struct
		/// unchanged to SetValue.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"DataUpdateAnimationHoldDuration")]
		public System.Windows.Duration DataUpdateAnimationHoldDuration { get { return GetValue<System.Windows.Duration>(TableView.DataUpdateAnimationHoldDurationProperty, typeof(TableView)); } set { SetValue(TableView.DataUpdateAnimationHoldDurationProperty, value); } }
		/// <summary>
		/// This is the last of the three data-update Durations, grouped under "Conditional
		/// Formatting".
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"DataUpdateAnimationShowDuration")]
		public System.Windows.Duration DataUpdateAnimationShowDuration { get { return GetValue<System.Windows.Duration>(TableView.DataUpdateAnimationShowDurationProperty, typeof(TableView)); } set { SetValue(TableView.DataUpdateAnimationShowDurationProperty, value); } }
		/// <summary>
		/// Browsable(false) hides this DataTemplate in property grids, though it keeps a Category.
		/// It can still be set from code.
		/// </summary>
		[Browsable(false), Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"DefaultDataRowTemplate")]
		public System.Windows.DataTemplate DefaultDataRowTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.DefaultDataRowTemplateProperty, typeof(TableView)); } set { SetValue(TableView.DefaultDataRowTemplateProperty, value); } }
		/// <summary>
		/// Hidden both from property grids and from editor completion lists. Thickness is a struct,
		/// so the getter returns a value and never null.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DXTypedStyleDescription(typeof(TableView),"DetailMargin")]
		public System.Windows.Thickness DetailMargin { get { return GetValue<System.Windows.Thickness>(TableView.DetailMarginProperty, typeof(TableView)); } set { SetValue(TableView.DetailMarginProperty, value); } }
		/// <summary>
		/// This int sits under "Editing" with the other EditForm members. The wrapper does not
		/// reject zero or negative counts.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(TableView),"EditFormColumnCount")]
		public int EditFormColumnCount { get { return GetValue<int>(TableView.EditFormColumnCountProperty, typeof(TableView)); } set { SetValue(TableView.EditFormColumnCountProperty, value); } }
		/// <summary>
		/// This DataTemplate is grouped under "Appearance ", not "Editing", even though the
		/// EditForm settings nearby are.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"EditFormDialogServiceTemplate")]
		public System.Windows.DataTemplate EditFormDialogServiceTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.EditFormDialogServiceTemplateProperty, typeof(TableView)); } set { SetValue(TableView.EditFormDialogServiceTemplateProperty, value); } }
		/// <summary>
		/// This is typed PostConfirmationMode, an enum whose name differs from the property's name.
		/// The type argument to GetValue matches that enum.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(TableView),"EditFormPostConfirmation")]
		public PostConfirmationMode EditFormPostConfirmation { get { return GetValue<PostConfirmationMode>(TableView.EditFormPostConfirmationProperty, typeof(TableView)); } set { SetValue(TableView.EditFormPostConfirmationProperty, value); } }
		/// <summary>
		/// Its enum shares the property's name. This is one of the EditForm members in the
		/// "Editing" category.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(TableView),"EditFormPostMode")]
		public EditFormPostMode EditFormPostMode { get { return GetValue<EditFormPostMode>(TableView.EditFormPostModeProperty, typeof(TableView)); } set { SetValue(TableView.EditFormPostModeProperty, value); } }
		/// <summary>
		/// This EditFormShowMode enum is passed to SetValue unchanged.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(TableView),"EditFormShowMode")]
		public EditFormShowMode EditFormShowMode { get { return GetValue<EditFormShowMode>(TableView.EditFormShowModeProperty, typeof(TableView)); } set { SetValue(TableView.EditFormShowModeProperty, value); } }
		/// <summary>
		/// This DataTemplate is kept separate from EditFormDialogServiceTemplate above; each uses
		/// its own TableView field.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"EditFormTemplate")]
		public System.Windows.DataTemplate EditFormTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.EditFormTemplateProperty, typeof(TableView)); } set { SetValue(TableView.EditFormTemplateProperty, value); } }
		/// <summary>
		/// This Brush is separate from AlternateRowBackground and ActualAlternateRowBackground. All
		/// three are distinct TableView fields.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"EvenRowBackground")]
		public System.Windows.Media.Brush EvenRowBackground { get { return GetValue<System.Windows.Media.Brush>(TableView.EvenRowBackgroundProperty, typeof(TableView)); } set { SetValue(TableView.EvenRowBackgroundProperty, value); } }
		/// <summary>
		/// This double is grouped under "Master-Detail". ActualExpandDetailButtonWidth near the end
		/// is a separate field.
		/// </summary>
		[Category("Master-Detail"), DXTypedStyleDescription(typeof(TableView),"ExpandDetailButtonWidth")]
		public double ExpandDetailButtonWidth { get { return GetValue<double>(TableView.ExpandDetailButtonWidthProperty, typeof(TableView)); } set { SetValue(TableView.ExpandDetailButtonWidthProperty, value); } }
		/// <summary>
		/// This "Options View" flag is typed bool, so the getter cannot yield null.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"ExtendScrollBarToFixedColumns")]
		public bool ExtendScrollBarToFixedColumns { get { return GetValue<bool>(TableView.ExtendScrollBarToFixedColumnsProperty, typeof(TableView)); } set { SetValue(TableView.ExtendScrollBarToFixedColumnsProperty, value); } }
		/// <summary>
		/// Typed as non-generic IList, so any list implementation can be assigned. The wrapper
		/// passes the reference through without enumerating it.
		/// </summary>
		[Category("Options Layout"), DXTypedStyleDescription(typeof(TableView),"FixedBottomRows")]
		public System.Collections.IList FixedBottomRows { get { return GetValue<System.Collections.IList>(TableView.FixedBottomRowsProperty, typeof(TableView)); } set { SetValue(TableView.FixedBottomRowsProperty, value); } }
		/// <summary>
		/// This double sits under "Options Layout", while FixedLineWidth below uses "Appearance ",
		/// so the pair are split across two groups.
		/// </summary>
		[Category("Options Layout"), DXTypedStyleDescription(typeof(TableView),"FixedLineHeight")]
		public double FixedLineHeight { get { return GetValue<double>(TableView.FixedLineHeightProperty, typeof(TableView)); } set { SetValue(TableView.FixedLineHeightProperty, value); } }
		/// <summary>
		/// This is a double grouped under "Appearance ". No range check applies before SetValue.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"FixedLineWidth")]
		public double FixedLineWidth { get { return GetValue<double>(TableView.FixedLineWidthProperty, typeof(TableView)); } set { SetValue(TableView.FixedLineWidthProperty, value); } }
		/// <summary>
		/// This is the IList companion of FixedBottomRows above, stored under its own TableView
		/// field.
		/// </summary>
		[Category("Options Layout"), DXTypedStyleDescription(typeof(TableView),"FixedTopRows")]
		public System.Collections.IList FixedTopRows { get { return GetValue<System.Collections.IList>(TableView.FixedTopRowsProperty, typeof(TableView)); } set { SetValue(TableView.FixedTopRowsProperty, value); } }
		/// <summary>
		/// This double is grouped with the row-fixing members under "Options Layout".
		/// </summary>
		[Category("Options Layout"), DXTypedStyleDescription(typeof(TableView),"FixRowButtonWidth")]
		public double FixRowButtonWidth { get { return GetValue<double>(TableView.FixRowButtonWidthProperty, typeof(TableView)); } set { SetValue(TableView.FixRowButtonWidthProperty, value); } }
		/// <summary>
		/// This is a ControlTemplate rather than a DataTemplate, so GetValue is called with
		/// ControlTemplate as its type argument.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"FocusedRowBorderTemplate")]
		public System.Windows.Controls.ControlTemplate FocusedRowBorderTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(TableView.FocusedRowBorderTemplateProperty, typeof(TableView)); } set { SetValue(TableView.FocusedRowBorderTemplateProperty, value); } }
		/// <summary>
		/// This DataTemplate is grouped under "Appearance ". Null passes through both accessors
		/// unchanged.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"FormatConditionDialogServiceTemplate")]
		public System.Windows.DataTemplate FormatConditionDialogServiceTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.FormatConditionDialogServiceTemplateProperty, typeof(TableView)); } set { SetValue(TableView.FormatConditionDialogServiceTemplateProperty, value); } }
		/// <summary>
		/// This has no Category, so it falls into the designer's default group. It is typed
		/// DataTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionGeneratorTemplate")]
		public System.Windows.DataTemplate FormatConditionGeneratorTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.FormatConditionGeneratorTemplateProperty, typeof(TableView)); } set { SetValue(TableView.FormatConditionGeneratorTemplateProperty, value); } }
		/// <summary>
		/// This is the selector paired with the template above. It also has no Category attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionGeneratorTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector FormatConditionGeneratorTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.FormatConditionGeneratorTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.FormatConditionGeneratorTemplateSelectorProperty, value); } }
		/// <summary>
		/// This non-generic IEnumerable has no Category. The wrapper forwards the sequence
		/// reference without reading it.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionsSource")]
		public System.Collections.IEnumerable FormatConditionsSource { get { return GetValue<System.Collections.IEnumerable>(TableView.FormatConditionsSourceProperty, typeof(TableView)); } set { SetValue(TableView.FormatConditionsSourceProperty, value); } }
		/// <summary>
		/// This Style is one of several group summary and footer styles below, each keyed by its
		/// own TableView field.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupBandSummaryContentStyle")]
		public System.Windows.Style GroupBandSummaryContentStyle { get { return GetValue<System.Windows.Style>(TableView.GroupBandSummaryContentStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupBandSummaryContentStyleProperty, value); } }
		/// <summary>
		/// This Style sits in "Appearance ". Assigning null passes null to SetValue.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupColumnFooterElementStyle")]
		public System.Windows.Style GroupColumnFooterElementStyle { get { return GetValue<System.Windows.Style>(TableView.GroupColumnFooterElementStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupColumnFooterElementStyleProperty, value); } }
		/// <summary>
		/// This Style is distinct from GroupBandSummaryContentStyle above despite the similar name.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupColumnSummaryContentStyle")]
		public System.Windows.Style GroupColumnSummaryContentStyle { get { return GetValue<System.Windows.Style>(TableView.GroupColumnSummaryContentStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupColumnSummaryContentStyleProperty, value); } }
		/// <summary>
		/// This DataTemplate is forwarded to SetValue unchanged.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupColumnSummaryItemTemplate")]
		public System.Windows.DataTemplate GroupColumnSummaryItemTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.GroupColumnSummaryItemTemplateProperty, typeof(TableView)); } set { SetValue(TableView.GroupColumnSummaryItemTemplateProperty, value); } }
		/// <summary>
		/// This Style is separate from GroupFooterRowTemplate below. A style and a template are
		/// stored in different fields.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupFooterRowStyle")]
		public System.Windows.Style GroupFooterRowStyle { get { return GetValue<System.Windows.Style>(TableView.GroupFooterRowStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterRowStyleProperty, value); } }
		/// <summary>
		/// This is a DataTemplate with a matching selector declared next.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupFooterRowTemplate")]
		public System.Windows.DataTemplate GroupFooterRowTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.GroupFooterRowTemplateProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterRowTemplateProperty, value); } }
		/// <summary>
		/// This selector is distinct from ActualGroupFooterRowTemplateSelector near the end.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupFooterRowTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector GroupFooterRowTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.GroupFooterRowTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterRowTemplateSelectorProperty, value); } }
		/// <summary>
		/// This Style is grouped under "Appearance " with the other group footer members.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupFooterSummaryContentStyle")]
		public System.Windows.Style GroupFooterSummaryContentStyle { get { return GetValue<System.Windows.Style>(TableView.GroupFooterSummaryContentStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterSummaryContentStyleProperty, value); } }
		/// <summary>
		/// This DataTemplate is paired with the selector declared next.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupFooterSummaryItemTemplate")]
		public System.Windows.DataTemplate GroupFooterSummaryItemTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.GroupFooterSummaryItemTemplateProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterSummaryItemTemplateProperty, value); } }
		/// <summary>
		/// This selector is separate from ActualGroupFooterSummaryItemTemplateSelector near the
		/// end.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"GroupFooterSummaryItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector GroupFooterSummaryItemTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.GroupFooterSummaryItemTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterSummaryItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// This GroupSummaryDisplayMode enum is the same type used by PrintGroupSummaryDisplayMode
		/// further down, but the two are separate fields.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"GroupSummaryDisplayMode")]
		public GroupSummaryDisplayMode GroupSummaryDisplayMode { get { return GetValue<GroupSummaryDisplayMode>(TableView.GroupSummaryDisplayModeProperty, typeof(TableView)); } set { SetValue(TableView.GroupSummaryDisplayModeProperty, value); } }
		/// <summary>
		/// This double has no minimum enforced in the wrapper, despite "Min" in its name; any value
		/// reaches SetValue.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"HeaderPanelMinHeight")]
		public double HeaderPanelMinHeight { get { return GetValue<double>(TableView.HeaderPanelMinHeightProperty, typeof(TableView)); } set { SetValue(TableView.HeaderPanelMinHeightProperty, value); } }
		/// <summary>
		/// This has no Category. It is typed System.Windows.Controls.ScrollBarVisibility, a
		/// standard WPF enum.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "HorizontalScrollbarVisibility")]
		public System.Windows.Controls.ScrollBarVisibility HorizontalScrollbarVisibility { get { return GetValue<System.Windows.Controls.ScrollBarVisibility>(TableView.HorizontalScrollbarVisibilityProperty, typeof(TableView)); } set { SetValue(TableView.HorizontalScrollbarVisibilityProperty, value); } }
		/// <summary>
		/// This double is separate from ActualIndicatorWidth and IndicatorHeaderWidth further down.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"IndicatorWidth")]
		public double IndicatorWidth { get { return GetValue<double>(TableView.IndicatorWidthProperty, typeof(TableView)); } set { SetValue(TableView.IndicatorWidthProperty, value); } }
		/// <summary>
		/// This "Options Behavior" flag is typed bool, so it can't be null.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(TableView),"KeepViewportOnDataUpdate")]
		public bool KeepViewportOnDataUpdate { get { return GetValue<bool>(TableView.KeepViewportOnDataUpdateProperty, typeof(TableView)); } set { SetValue(TableView.KeepViewportOnDataUpdateProperty, value); } }
		/// <summary>
		/// Browsable(false) hides this double in property grids. It can still be read and written
		/// through code.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(TableView),"LeftDataAreaIndent")]
		public double LeftDataAreaIndent { get { return GetValue<double>(TableView.LeftDataAreaIndentProperty, typeof(TableView)); } set { SetValue(TableView.LeftDataAreaIndentProperty, value); } }
		/// <summary>
		/// This hidden double is the group-area counterpart of LeftDataAreaIndent above.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(TableView),"LeftGroupAreaIndent")]
		public double LeftGroupAreaIndent { get { return GetValue<double>(TableView.LeftGroupAreaIndentProperty, typeof(TableView)); } set { SetValue(TableView.LeftGroupAreaIndentProperty, value); } }
		/// <summary>
		/// Carries Obsolete with a message naming DataControlBase.SelectionMode, so C# code using
		/// it is flagged as obsolete, and it is hidden from property grids and completion lists.
		/// The accessors still read and write TableView.MultiSelectModeProperty as usual.
		/// </summary>
		[Browsable(false), Obsolete("Use the DataControlBase.SelectionMode property instead"), EditorBrowsable(EditorBrowsableState.Never), Category("Options Selection"), DXTypedStyleDescription(typeof(TableView),"MultiSelectMode")]
		public TableViewSelectMode MultiSelectMode { get { return GetValue<TableViewSelectMode>(TableView.MultiSelectModeProperty, typeof(TableView)); } set { SetValue(TableView.MultiSelectModeProperty, value); } }
		/// <summary>
		/// This Style is separate from AutoFilterRowCellStyle above. Null passes through unchanged.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"NewItemRowCellStyle")]
		public System.Windows.Style NewItemRowCellStyle { get { return GetValue<System.Windows.Style>(TableView.NewItemRowCellStyleProperty, typeof(TableView)); } set { SetValue(TableView.NewItemRowCellStyleProperty, value); } }
		/// <summary>
		/// Its enum shares the property's name. It is grouped under "Options View".
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"NewItemRowPosition")]
		public NewItemRowPosition NewItemRowPosition { get { return GetValue<NewItemRowPosition>(TableView.NewItemRowPositionProperty, typeof(TableView)); } set { SetValue(TableView.NewItemRowPositionProperty, value); } }
		/// <summary>
		/// This is fully qualified as DevExpress.Export.PasteMode and is the only member in the
		/// "Options Copy" category.
		/// </summary>
		[Category("Options Copy"), DXTypedStyleDescription(typeof(TableView),"PasteMode")]
		public DevExpress.Export.PasteMode PasteMode { get { return GetValue<DevExpress.Export.PasteMode>(TableView.PasteModeProperty, typeof(TableView)); } set { SetValue(TableView.PasteModeProperty, value); } }
		/// <summary>
		/// This is the first of four FormatInfoCollection members. Each is a reference that the
		/// wrapper forwards without copying it in this code.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"PredefinedColorScaleFormats")]
		public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedColorScaleFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TableView.PredefinedColorScaleFormatsProperty, typeof(TableView)); } set { SetValue(TableView.PredefinedColorScaleFormatsProperty, value); } }
		/// <summary>
		/// This FormatInfoCollection is stored under its own TableView field, separate from the
		/// color-scale collection above.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"PredefinedDataBarFormats")]
		public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedDataBarFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TableView.PredefinedDataBarFormatsProperty, typeof(TableView)); } set { SetValue(TableView.PredefinedDataBarFormatsProperty, value); } }
		/// <summary>
		/// This FormatInfoCollection is the general predefined set, separate from the data bar,
		/// color scale and icon set collections.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"PredefinedFormats")]
		public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TableView.PredefinedFormatsProperty, typeof(TableView)); } set { SetValue(TableView.PredefinedFormatsProperty, value); } }
		/// <summary>
		/// This is the last of the four FormatInfoCollection members in "Conditional Formatting".
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"PredefinedIconSetFormats")]
		public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedIconSetFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TableView.PredefinedIconSetFormatsProperty, typeof(TableView)); } set { SetValue(TableView.PredefinedIconSetFormatsProperty, value); } }
		/// <summary>
		/// This is a DefaultBoolean print option, like AllowPrintDetails and AllowPrintEmptyDetails
		/// above.
		/// </summary>
		[Category("Options Print"), DXTypedStyleDescription(typeof(TableView),"PrintAllDetails")]
		public DevExpress.Utils.DefaultBoolean PrintAllDetails { get { return GetValue<DevExpress.Utils.DefaultBoolean>(TableView.PrintAllDetailsProperty, typeof(TableView)); } set { SetValue(TableView.PrintAllDetailsProperty, value); } }
		/// <summary>
		/// This is separate from AutoWidth above. It is a distinct TableView field under "Options
		/// Print".
		/// </summary>
		[Category("Options Print"), DXTypedStyleDescription(typeof(TableView),"PrintAutoWidth")]
		public bool PrintAutoWidth { get { return GetValue<bool>(TableView.PrintAutoWidthProperty, typeof(TableView)); } set { SetValue(TableView.PrintAutoWidthProperty, value); } }
		/// <summary>
		/// This is a bool print flag. The header Style it pairs with by name sits in "Appearance
		/// Print".
		/// </summary>
		[Category("Options Print"), DXTypedStyleDescription(typeof(TableView),"PrintBandHeaders")]
		public bool PrintBandHeaders { get { return GetValue<bool>(TableView.PrintBandHeadersProperty, typeof(TableView)); } set { SetValue(TableView.PrintBandHeadersProperty, value); } }
		/// <summary>
		/// This Style is grouped under "Appearance Print", which is a different category string
		/// from "Options Print".
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(TableView),"PrintBandHeaderStyle")]
		public System.Windows.Style PrintBandHeaderStyle { get { return GetValue<System.Windows.Style>(TableView.PrintBandHeaderStyleProperty, typeof(TableView)); } set { SetValue(TableView.PrintBandHeaderStyleProperty, value); } }
		/// <summary>
		/// This bool print flag is typed non-nullable, so it always reads as true or false.
		/// </summary>
		[Category("Options Print"), DXTypedStyleDescription(typeof(TableView),"PrintColumnHeaders")]
		public bool PrintColumnHeaders { get { return GetValue<bool>(TableView.PrintColumnHeadersProperty, typeof(TableView)); } set { SetValue(TableView.PrintColumnHeadersProperty, value); } }
		/// <summary>
		/// This print Style is grouped under "Appearance Print". Null passes to SetValue unchanged.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(TableView),"PrintColumnHeaderStyle")]
		public System.Windows.Style PrintColumnHeaderStyle { get { return GetValue<System.Windows.Style>(TableView.PrintColumnHeaderStyleProperty, typeof(TableView)); } set { SetValue(TableView.PrintColumnHeaderStyleProperty, value); } }
		/// <summary>
		/// This double has no bounds check in the wrapper. It is paired by name with
		/// PrintDetailTopIndent.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(TableView),"PrintDetailBottomIndent")]
		public double PrintDetailBottomIndent { get { return GetValue<double>(TableView.PrintDetailBottomIndentProperty, typeof(TableView)); } set { SetValue(TableView.PrintDetailBottomIndentProperty, value); } }
		/// <summary>
		/// This double is the top counterpart of the bottom indent above, stored in its own field.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(TableView),"PrintDetailTopIndent")]
		public double PrintDetailTopIndent { get { return GetValue<double>(TableView.PrintDetailTopIndentProperty, typeof(TableView)); } set { SetValue(TableView.PrintDetailTopIndentProperty, value); } }
		/// <summary>
		/// This bool print flag is separate from ShowGroupFooters, which sits under "Appearance ".
		/// </summary>
		[Category("Options Print"), DXTypedStyleDescription(typeof(TableView),"PrintGroupFooters")]
		public bool PrintGroupFooters { get { return GetValue<bool>(TableView.PrintGroupFootersProperty, typeof(TableView)); } set { SetValue(TableView.PrintGroupFootersProperty, value); } }
		/// <summary>
		/// This Style is separate from PrintGroupFooterTemplate below. The two go to different
		/// TableView fields.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(TableView),"PrintGroupFooterStyle")]
		public System.Windows.Style PrintGroupFooterStyle { get { return GetValue<System.Windows.Style>(TableView.PrintGroupFooterStyleProperty, typeof(TableView)); } set { SetValue(TableView.PrintGroupFooterStyleProperty, value); } }
		/// <summary>
		/// This DataTemplate is grouped under "Appearance Print".
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(TableView),"PrintGroupFooterTemplate")]
		public System.Windows.DataTemplate PrintGroupFooterTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.PrintGroupFooterTemplateProperty, typeof(TableView)); } set { SetValue(TableView.PrintGroupFooterTemplateProperty, value); } }
		/// <summary>
		/// This reuses the GroupSummaryDisplayMode enum from above, but it reads and writes its own
		/// print field.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(TableView),"PrintGroupSummaryDisplayMode")]
		public GroupSummaryDisplayMode PrintGroupSummaryDisplayMode { get { return GetValue<GroupSummaryDisplayMode>(TableView.PrintGroupSummaryDisplayModeProperty, typeof(TableView)); } set { SetValue(TableView.PrintGroupSummaryDisplayModeProperty, value); } }
		/// <summary>
		/// This DataTemplate is separate from DataRowTemplate; each has its own TableView field.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(TableView),"PrintRowTemplate")]
		public System.Windows.DataTemplate PrintRowTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.PrintRowTemplateProperty, typeof(TableView)); } set { SetValue(TableView.PrintRowTemplateProperty, value); } }
		/// <summary>
		/// This "Options Selection" flag is typed bool, so the getter can't return null.
		/// </summary>
		[Category("Options Selection"), DXTypedStyleDescription(typeof(TableView),"RetainSelectionOnClickOutsideCheckBoxSelector")]
		public bool RetainSelectionOnClickOutsideCheckBoxSelector { get { return GetValue<bool>(TableView.RetainSelectionOnClickOutsideCheckBoxSelectorProperty, typeof(TableView)); } set { SetValue(TableView.RetainSelectionOnClickOutsideCheckBoxSelectorProperty, value); } }
		/// <summary>
		/// This double is hidden from property grids. It is the right-side counterpart of
		/// LeftDataAreaIndent.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(TableView),"RightDataAreaIndent")]
		public double RightDataAreaIndent { get { return GetValue<double>(TableView.RightDataAreaIndentProperty, typeof(TableView)); } set { SetValue(TableView.RightDataAreaIndentProperty, value); } }
		/// <summary>
		/// This hidden double mirrors LeftGroupAreaIndent on the right side.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(TableView),"RightGroupAreaIndent")]
		public double RightGroupAreaIndent { get { return GetValue<double>(TableView.RightGroupAreaIndentProperty, typeof(TableView)); } set { SetValue(TableView.RightGroupAreaIndentProperty, value); } }
		/// <summary>
		/// This is a ControlTemplate, so GetValue is called with ControlTemplate rather than
		/// DataTemplate.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"RowDecorationTemplate")]
		public System.Windows.Controls.ControlTemplate RowDecorationTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(TableView.RowDecorationTemplateProperty, typeof(TableView)); } set { SetValue(TableView.RowDecorationTemplateProperty, value); } }
		/// <summary>
		/// This DataTemplate is paired with the selector declared next.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"RowDetailsTemplate")]
		public System.Windows.DataTemplate RowDetailsTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.RowDetailsTemplateProperty, typeof(TableView)); } set { SetValue(TableView.RowDetailsTemplateProperty, value); } }
		/// <summary>
		/// This selector is separate from ActualRowDetailsTemplateSelector near the end.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"RowDetailsTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector RowDetailsTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.RowDetailsTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.RowDetailsTemplateSelectorProperty, value); } }
		/// <summary>
		/// Its enum shares the property's name. It is grouped under "Master-Detail".
		/// </summary>
		[Category("Master-Detail"), DXTypedStyleDescription(typeof(TableView),"RowDetailsVisibilityMode")]
		public RowDetailsVisibilityMode RowDetailsVisibilityMode { get { return GetValue<RowDetailsVisibilityMode>(TableView.RowDetailsVisibilityModeProperty, typeof(TableView)); } set { SetValue(TableView.RowDetailsVisibilityModeProperty, value); } }
		/// <summary>
		/// This DataTemplate is grouped under "Appearance ". Null passes through unchanged.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"RowIndicatorContentTemplate")]
		public System.Windows.DataTemplate RowIndicatorContentTemplate { get { return GetValue<System.Windows.DataTemplate>(TableView.RowIndicatorContentTemplateProperty, typeof(TableView)); } set { SetValue(TableView.RowIndicatorContentTemplateProperty, value); } }
		/// <summary>
		/// This double has no lower bound enforced here; any value reaches SetValue.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"RowMinHeight")]
		public double RowMinHeight { get { return GetValue<double>(TableView.RowMinHeightProperty, typeof(TableView)); } set { SetValue(TableView.RowMinHeightProperty, value); } }
		/// <summary>
		/// This Style is separate from FooterRowStyle and GroupFooterRowStyle elsewhere in the
		/// class.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"RowStyle")]
		public System.Windows.Style RowStyle { get { return GetValue<System.Windows.Style>(TableView.RowStyleProperty, typeof(TableView)); } set { SetValue(TableView.RowStyleProperty, value); } }
		/// <summary>
		/// This is a plain double, not a Duration like the conditional-formatting timings, so no
		/// time unit is carried by the type.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"ScrollAnimationDuration")]
		public double ScrollAnimationDuration { get { return GetValue<double>(TableView.ScrollAnimationDurationProperty, typeof(TableView)); } set { SetValue(TableView.ScrollAnimationDurationProperty, value); } }
		/// <summary>
		/// Its enum shares the property's name. It sits in "Options View" next to the duration
		/// above.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"ScrollAnimationMode")]
		public ScrollAnimationMode ScrollAnimationMode { get { return GetValue<ScrollAnimationMode>(TableView.ScrollAnimationModeProperty, typeof(TableView)); } set { SetValue(TableView.ScrollAnimationModeProperty, value); } }
		/// <summary>
		/// This is typed as a nullable enum, so GetValue returns null as a possible value distinct
		/// from every enum member.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"ScrollBarAnnotationMode")]
		public ScrollBarAnnotationMode? ScrollBarAnnotationMode { get { return GetValue<ScrollBarAnnotationMode?>(TableView.ScrollBarAnnotationModeProperty, typeof(TableView)); } set { SetValue(TableView.ScrollBarAnnotationModeProperty, value); } }
		/// <summary>
		/// Its type shares the property's name. The wrapper forwards the reference without
		/// inspecting it.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"ScrollBarAnnotationsAppearance")]
		public ScrollBarAnnotationsAppearance ScrollBarAnnotationsAppearance { get { return GetValue<ScrollBarAnnotationsAppearance>(TableView.ScrollBarAnnotationsAppearanceProperty, typeof(TableView)); } set { SetValue(TableView.ScrollBarAnnotationsAppearanceProperty, value); } }
		/// <summary>
		/// This opens the "Options Filter" category. ShowCriteriaInAutoFilterRow further down
		/// shares it.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(TableView),"ShowAutoFilterRow")]
		public bool ShowAutoFilterRow { get { return GetValue<bool>(TableView.ShowAutoFilterRowProperty, typeof(TableView)); } set { SetValue(TableView.ShowAutoFilterRowProperty, value); } }
		/// <summary>
		/// This "Options Bands" flag is typed bool, so it is never null.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"ShowBandsInCustomizationForm")]
		public bool ShowBandsInCustomizationForm { get { return GetValue<bool>(TableView.ShowBandsInCustomizationFormProperty, typeof(TableView)); } set { SetValue(TableView.ShowBandsInCustomizationFormProperty, value); } }
		/// <summary>
		/// This bool sits in "Options Bands". It reads and writes only
		/// TableView.ShowBandsPanelProperty.
		/// </summary>
		[Category("Options Bands"), DXTypedStyleDescription(typeof(TableView),"ShowBandsPanel")]
		public bool ShowBandsPanel { get { return GetValue<bool>(TableView.ShowBandsPanelProperty, typeof(TableView)); } set { SetValue(TableView.ShowBandsPanelProperty, value); } }
		/// <summary>
		/// This "Options Selection" flag relates by name to CheckBoxSelectorColumnWidth above, but
		/// the two are independent fields.
		/// </summary>
		[Category("Options Selection"), DXTypedStyleDescription(typeof(TableView),"ShowCheckBoxSelectorColumn")]
		public bool ShowCheckBoxSelectorColumn { get { return GetValue<bool>(TableView.ShowCheckBoxSelectorColumnProperty, typeof(TableView)); } set { SetValue(TableView.ShowCheckBoxSelectorColumnProperty, value); } }
		/// <summary>
		/// This bool is separate from ShowCheckBoxSelectorColumn above. Each is keyed by its own
		/// TableView field.
		/// </summary>
		[Category("Options Selection"), DXTypedStyleDescription(typeof(TableView),"ShowCheckBoxSelectorInGroupRow")]
		public bool ShowCheckBoxSelectorInGroupRow { get { return GetValue<bool>(TableView.ShowCheckBoxSelectorInGroupRowProperty, typeof(TableView)); } set { SetValue(TableView.ShowCheckBoxSelectorInGroupRowProperty, value); } }
		/// <summary>
		/// This is the second "Options Filter" flag, typed non-nullable bool.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(TableView),"ShowCriteriaInAutoFilterRow")]
		public bool ShowCriteriaInAutoFilterRow { get { return GetValue<bool>(TableView.ShowCriteriaInAutoFilterRowProperty, typeof(TableView)); } set { SetValue(TableView.ShowCriteriaInAutoFilterRowProperty, value); } }
		/// <summary>
		/// This is the only member in the plain "View" category.
		/// </summary>
		[Category("View"), DXTypedStyleDescription(typeof(TableView),"ShowDataNavigator")]
		public bool ShowDataNavigator { get { return GetValue<bool>(TableView.ShowDataNavigatorProperty, typeof(TableView)); } set { SetValue(TableView.ShowDataNavigatorProperty, value); } }
		/// <summary>
		/// This is typed DefaultBoolean. ActualShowDetailButtons near the end is a separate bool
		/// field.
		/// </summary>
		[Category("Master-Detail"), DXTypedStyleDescription(typeof(TableView),"ShowDetailButtons")]
		public DevExpress.Utils.DefaultBoolean ShowDetailButtons { get { return GetValue<DevExpress.Utils.DefaultBoolean>(TableView.ShowDetailButtonsProperty, typeof(TableView)); } set { SetValue(TableView.ShowDetailButtonsProperty, value); } }
		/// <summary>
		/// This is the first of three EditForm trigger flags under "Editing", each keyed by its own
		/// field.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(TableView),"ShowEditFormOnDoubleClick")]
		public bool ShowEditFormOnDoubleClick { get { return GetValue<bool>(TableView.ShowEditFormOnDoubleClickProperty, typeof(TableView)); } set { SetValue(TableView.ShowEditFormOnDoubleClickProperty, value); } }
		/// <summary>
		/// This is the Enter key counterpart of the double-click flag above.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(TableView),"ShowEditFormOnEnterKey")]
		public bool ShowEditFormOnEnterKey { get { return GetValue<bool>(TableView.ShowEditFormOnEnterKeyProperty, typeof(TableView)); } set { SetValue(TableView.ShowEditFormOnEnterKeyProperty, value); } }
		/// <summary>
		/// This is the F2 key counterpart. It is typed bool, so the getter cannot yield null.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(TableView),"ShowEditFormOnF2Key")]
		public bool ShowEditFormOnF2Key { get { return GetValue<bool>(TableView.ShowEditFormOnF2KeyProperty, typeof(TableView)); } set { SetValue(TableView.ShowEditFormOnF2KeyProperty, value); } }
		/// <summary>
		/// This bool is grouped with the other EditForm members under "Editing".
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(TableView),"ShowEditFormUpdateCancelButtons")]
		public bool ShowEditFormUpdateCancelButtons { get { return GetValue<bool>(TableView.ShowEditFormUpdateCancelButtonsProperty, typeof(TableView)); } set { SetValue(TableView.ShowEditFormUpdateCancelButtonsProperty, value); } }
		/// <summary>
		/// The ShowFixRowButton enum shares the property's name. The getter returns that enum, not
		/// a bool.
		/// </summary>
		[Category("Options Layout"), DXTypedStyleDescription(typeof(TableView),"ShowFixRowButton")]
		public ShowFixRowButton ShowFixRowButton { get { return GetValue<ShowFixRowButton>(TableView.ShowFixRowButtonProperty, typeof(TableView)); } set { SetValue(TableView.ShowFixRowButtonProperty, value); } }
		/// <summary>
		/// This bool is grouped under "Appearance ", while PrintGroupFooters sits under "Options
		/// Print".
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"ShowGroupFooters")]
		public bool ShowGroupFooters { get { return GetValue<bool>(TableView.ShowGroupFootersProperty, typeof(TableView)); } set { SetValue(TableView.ShowGroupFootersProperty, value); } }
		/// <summary>
		/// This "Options Behavior" flag is forwarded to SetValue unchanged.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(TableView),"ShowGroupPanelsForUngroupedDetails")]
		public bool ShowGroupPanelsForUngroupedDetails { get { return GetValue<bool>(TableView.ShowGroupPanelsForUngroupedDetailsProperty, typeof(TableView)); } set { SetValue(TableView.ShowGroupPanelsForUngroupedDetailsProperty, value); } }
		/// <summary>
		/// This is the horizontal grid-line flag, independent of ShowVerticalLines below.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"ShowHorizontalLines")]
		public bool ShowHorizontalLines { get { return GetValue<bool>(TableView.ShowHorizontalLinesProperty, typeof(TableView)); } set { SetValue(TableView.ShowHorizontalLinesProperty, value); } }
		/// <summary>
		/// This is separate from ActualShowIndicator near the end, which is keyed by a different
		/// TableView field.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"ShowIndicator")]
		public bool ShowIndicator { get { return GetValue<bool>(TableView.ShowIndicatorProperty, typeof(TableView)); } set { SetValue(TableView.ShowIndicatorProperty, value); } }
		/// <summary>
		/// This is the vertical companion of ShowHorizontalLines above.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"ShowVerticalLines")]
		public bool ShowVerticalLines { get { return GetValue<bool>(TableView.ShowVerticalLinesProperty, typeof(TableView)); } set { SetValue(TableView.ShowVerticalLinesProperty, value); } }
		/// <summary>
		/// This double has no range check in this wrapper. It is separate from IsCompactMode
		/// further down.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"SwitchToCompactModeWidth")]
		public double SwitchToCompactModeWidth { get { return GetValue<double>(TableView.SwitchToCompactModeWidthProperty, typeof(TableView)); } set { SetValue(TableView.SwitchToCompactModeWidthProperty, value); } }
		/// <summary>
		/// This "Conditional Formatting" flag is typed bool and passed through unchanged.
		/// </summary>
		[Category("Conditional Formatting"), DXTypedStyleDescription(typeof(TableView),"UseConstantDataBarAnimationSpeed")]
		public bool UseConstantDataBarAnimationSpeed { get { return GetValue<bool>(TableView.UseConstantDataBarAnimationSpeedProperty, typeof(TableView)); } set { SetValue(TableView.UseConstantDataBarAnimationSpeedProperty, value); } }
		/// <summary>
		/// This bool relates by name to EvenRowBackground above, but it is stored in its own field.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"UseEvenRowBackground")]
		public bool UseEvenRowBackground { get { return GetValue<bool>(TableView.UseEvenRowBackgroundProperty, typeof(TableView)); } set { SetValue(TableView.UseEvenRowBackgroundProperty, value); } }
		/// <summary>
		/// Hidden from property grids. It can still be set in code through the usual SetValue path.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(TableView),"UseGroupShadowIndent")]
		public bool UseGroupShadowIndent { get { return GetValue<bool>(TableView.UseGroupShadowIndentProperty, typeof(TableView)); } set { SetValue(TableView.UseGroupShadowIndentProperty, value); } }
		/// <summary>
		/// This "Options Selection" flag is typed bool, so it cannot be null.
		/// </summary>
		[Category("Options Selection"), DXTypedStyleDescription(typeof(TableView),"UseIndicatorForSelection")]
		public bool UseIndicatorForSelection { get { return GetValue<bool>(TableView.UseIndicatorForSelectionProperty, typeof(TableView)); } set { SetValue(TableView.UseIndicatorForSelectionProperty, value); } }
		/// <summary>
		/// This is typed as a nullable enum that shares the property's name, so null is a valid
		/// result from the getter.
		/// </summary>
		[Category("Options View"), DXTypedStyleDescription(typeof(TableView),"UseLightweightTemplates")]
		public UseLightweightTemplates? UseLightweightTemplates { get { return GetValue<UseLightweightTemplates?>(TableView.UseLightweightTemplatesProperty, typeof(TableView)); } set { SetValue(TableView.UseLightweightTemplatesProperty, value); } }
		/// <summary>
		/// This has no Category. It is the vertical counterpart of HorizontalScrollbarVisibility
		/// above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "VerticalScrollbarVisibility")]
		public System.Windows.Controls.ScrollBarVisibility VerticalScrollbarVisibility { get { return GetValue<System.Windows.Controls.ScrollBarVisibility>(TableView.VerticalScrollbarVisibilityProperty, typeof(TableView)); } set { SetValue(TableView.VerticalScrollbarVisibilityProperty, value); } }
		/// <summary>
		/// From here the "Actual" members follow the same getter and setter pattern, and none of
		/// them has a Category. This Brush is separate from AlternateRowBackground.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualAlternateRowBackground")]
		public System.Windows.Media.Brush ActualAlternateRowBackground { get { return GetValue<System.Windows.Media.Brush>(TableView.ActualAlternateRowBackgroundProperty, typeof(TableView)); } set { SetValue(TableView.ActualAlternateRowBackgroundProperty, value); } }
		/// <summary>
		/// This selector is keyed by its own TableView field, distinct from
		/// DataRowTemplateSelector.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualDataRowTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ActualDataRowTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.ActualDataRowTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.ActualDataRowTemplateSelectorProperty, value); } }
		/// <summary>
		/// Hidden from property grids and editor completion lists. This Thickness is separate from
		/// DetailMargin.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DXTypedStyleDescription(typeof(TableView),"ActualDetailMargin")]
		public System.Windows.Thickness ActualDetailMargin { get { return GetValue<System.Windows.Thickness>(TableView.ActualDetailMarginProperty, typeof(TableView)); } set { SetValue(TableView.ActualDetailMarginProperty, value); } }
		/// <summary>
		/// This double is a separate field from ExpandDetailButtonWidth above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualExpandDetailButtonWidth")]
		public double ActualExpandDetailButtonWidth { get { return GetValue<double>(TableView.ActualExpandDetailButtonWidthProperty, typeof(TableView)); } set { SetValue(TableView.ActualExpandDetailButtonWidthProperty, value); } }
		/// <summary>
		/// This double is keyed by TableView.ActualExpandDetailHeaderWidthProperty alone.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualExpandDetailHeaderWidth")]
		public double ActualExpandDetailHeaderWidth { get { return GetValue<double>(TableView.ActualExpandDetailHeaderWidthProperty, typeof(TableView)); } set { SetValue(TableView.ActualExpandDetailHeaderWidthProperty, value); } }
		/// <summary>
		/// This selector is separate from GroupFooterRowTemplateSelector above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualGroupFooterRowTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ActualGroupFooterRowTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.ActualGroupFooterRowTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.ActualGroupFooterRowTemplateSelectorProperty, value); } }
		/// <summary>
		/// This selector is distinct from GroupFooterSummaryItemTemplateSelector above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualGroupFooterSummaryItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ActualGroupFooterSummaryItemTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.ActualGroupFooterSummaryItemTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.ActualGroupFooterSummaryItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// This double is separate from both IndicatorWidth and IndicatorHeaderWidth.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualIndicatorWidth")]
		public double ActualIndicatorWidth { get { return GetValue<double>(TableView.ActualIndicatorWidthProperty, typeof(TableView)); } set { SetValue(TableView.ActualIndicatorWidthProperty, value); } }
		/// <summary>
		/// This selector is distinct from RowDetailsTemplateSelector above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualRowDetailsTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ActualRowDetailsTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(TableView.ActualRowDetailsTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.ActualRowDetailsTemplateSelectorProperty, value); } }
		/// <summary>
		/// This is typed bool, while ShowDetailButtons above is DefaultBoolean, so the two fields
		/// hold different types.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualShowDetailButtons")]
		public bool ActualShowDetailButtons { get { return GetValue<bool>(TableView.ActualShowDetailButtonsProperty, typeof(TableView)); } set { SetValue(TableView.ActualShowDetailButtonsProperty, value); } }
		/// <summary>
		/// This is a bool keyed by its own TableView field.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualShowDetailHeader")]
		public bool ActualShowDetailHeader { get { return GetValue<bool>(TableView.ActualShowDetailHeaderProperty, typeof(TableView)); } set { SetValue(TableView.ActualShowDetailHeaderProperty, value); } }
		/// <summary>
		/// This is a bool separate from ShowIndicator above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ActualShowIndicator")]
		public bool ActualShowIndicator { get { return GetValue<bool>(TableView.ActualShowIndicatorProperty, typeof(TableView)); } set { SetValue(TableView.ActualShowIndicatorProperty, value); } }
		/// <summary>
		/// This is typed as the ColumnPosition enum, which is passed to SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ExpandColumnPosition")]
		public ColumnPosition ExpandColumnPosition { get { return GetValue<ColumnPosition>(TableView.ExpandColumnPositionProperty, typeof(TableView)); } set { SetValue(TableView.ExpandColumnPositionProperty, value); } }
		/// <summary>
		/// This double is one of three content widths (left, none and right), each keyed by its own
		/// field.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FixedLeftContentWidth")]
		public double FixedLeftContentWidth { get { return GetValue<double>(TableView.FixedLeftContentWidthProperty, typeof(TableView)); } set { SetValue(TableView.FixedLeftContentWidthProperty, value); } }
		/// <summary>
		/// This is a generic IList&lt;GridColumn&gt; under "Options Layout", passed by reference
		/// through both accessors.
		/// </summary>
		[Category("Options Layout"),DXTypedStyleDescription(typeof(TableView),"FixedLeftVisibleColumns")]
		public System.Collections.Generic.IList<GridColumn> FixedLeftVisibleColumns { get { return GetValue<System.Collections.Generic.IList<GridColumn>>(TableView.FixedLeftVisibleColumnsProperty,typeof(TableView)); } set { SetValue(TableView.FixedLeftVisibleColumnsProperty,value); } }
		/// <summary>
		/// This is the middle one of the three content-width doubles.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FixedNoneContentWidth")]
		public double FixedNoneContentWidth { get { return GetValue<double>(TableView.FixedNoneContentWidthProperty, typeof(TableView)); } set { SetValue(TableView.FixedNoneContentWidthProperty, value); } }
		/// <summary>
		/// This IList&lt;GridColumn&gt; is paired by name with FixedNoneContentWidth above.
		/// </summary>
		[Category("Options Layout"),DXTypedStyleDescription(typeof(TableView),"FixedNoneVisibleColumns")]
		public System.Collections.Generic.IList<GridColumn> FixedNoneVisibleColumns { get { return GetValue<System.Collections.Generic.IList<GridColumn>>(TableView.FixedNoneVisibleColumnsProperty,typeof(TableView)); } set { SetValue(TableView.FixedNoneVisibleColumnsProperty,value); } }
		/// <summary>
		/// This is the right-side content-width double.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FixedRightContentWidth")]
		public double FixedRightContentWidth { get { return GetValue<double>(TableView.FixedRightContentWidthProperty, typeof(TableView)); } set { SetValue(TableView.FixedRightContentWidthProperty, value); } }
		/// <summary>
		/// This is the third IList&lt;GridColumn&gt;. Each of the three lists is keyed by a
		/// separate TableView field.
		/// </summary>
		[Category("Options Layout"),DXTypedStyleDescription(typeof(TableView),"FixedRightVisibleColumns")]
		public System.Collections.Generic.IList<GridColumn> FixedRightVisibleColumns { get { return GetValue<System.Collections.Generic.IList<GridColumn>>(TableView.FixedRightVisibleColumnsProperty,typeof(TableView)); } set { SetValue(TableView.FixedRightVisibleColumnsProperty,value); } }
		/// <summary>
		/// This Style has no Category. It is separate from GroupFooterRowStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FooterRowStyle")]
		public System.Windows.Style FooterRowStyle { get { return GetValue<System.Windows.Style>(TableView.FooterRowStyleProperty, typeof(TableView)); } set { SetValue(TableView.FooterRowStyleProperty, value); } }
		/// <summary>
		/// This Style is distinct from GroupFooterSummaryContentStyle above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FooterSummaryContentStyle")]
		public System.Windows.Style FooterSummaryContentStyle { get { return GetValue<System.Windows.Style>(TableView.FooterSummaryContentStyleProperty, typeof(TableView)); } set { SetValue(TableView.FooterSummaryContentStyleProperty, value); } }
		/// <summary>
		/// This is a bool with no Category. The getter cannot yield null.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "HasDetailViews")]
		public bool HasDetailViews { get { return GetValue<bool>(TableView.HasDetailViewsProperty, typeof(TableView)); } set { SetValue(TableView.HasDetailViewsProperty, value); } }
		/// <summary>
		/// This double is forwarded to SetValue without checks.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "HorizontalViewport")]
		public double HorizontalViewport { get { return GetValue<double>(TableView.HorizontalViewportProperty, typeof(TableView)); } set { SetValue(TableView.HorizontalViewportProperty, value); } }
		/// <summary>
		/// This double is separate from IndicatorWidth and ActualIndicatorWidth.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "IndicatorHeaderWidth")]
		public double IndicatorHeaderWidth { get { return GetValue<double>(TableView.IndicatorHeaderWidthProperty, typeof(TableView)); } set { SetValue(TableView.IndicatorHeaderWidthProperty, value); } }
		/// <summary>
		/// This bool is grouped under "Appearance ". It is a different field from
		/// SwitchToCompactModeWidth above.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(TableView),"IsCompactMode")]
		public bool IsCompactMode { get { return GetValue<bool>(TableView.IsCompactModeProperty, typeof(TableView)); } set { SetValue(TableView.IsCompactModeProperty, value); } }
		/// <summary>
		/// This is hidden from editor completion lists but not from property grids. It holds a
		/// BindingContainer reference.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), DXTypedStyleDescription(typeof(TableView),"IsDetailButtonVisibleBindingContainer")]
		public DevExpress.Xpf.Core.BindingContainer IsDetailButtonVisibleBindingContainer { get { return GetValue<DevExpress.Xpf.Core.BindingContainer>(TableView.IsDetailButtonVisibleBindingContainerProperty, typeof(TableView)); } set { SetValue(TableView.IsDetailButtonVisibleBindingContainerProperty, value); } }
		/// <summary>
		/// Hidden from property grids. This Thickness is separate from
		/// ScrollingVirtualizationMargin below.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(TableView),"ScrollingHeaderVirtualizationMargin")]
		public System.Windows.Thickness ScrollingHeaderVirtualizationMargin { get { return GetValue<System.Windows.Thickness>(TableView.ScrollingHeaderVirtualizationMarginProperty, typeof(TableView)); } set { SetValue(TableView.ScrollingHeaderVirtualizationMarginProperty, value); } }
		/// <summary>
		/// This Thickness is a struct, so the getter always returns a value.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(TableView),"ScrollingVirtualizationMargin")]
		public System.Windows.Thickness ScrollingVirtualizationMargin { get { return GetValue<System.Windows.Thickness>(TableView.ScrollingVirtualizationMarginProperty, typeof(TableView)); } set { SetValue(TableView.ScrollingVirtualizationMarginProperty, value); } }
		/// <summary>
		/// This bool has no Category and is keyed by its own TableView field.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowTotalSummaryIndicatorIndent")]
		public bool ShowTotalSummaryIndicatorIndent { get { return GetValue<bool>(TableView.ShowTotalSummaryIndicatorIndentProperty, typeof(TableView)); } set { SetValue(TableView.ShowTotalSummaryIndicatorIndentProperty, value); } }
		/// <summary>
		/// This double is separate from the left and right group-area indents above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "TotalGroupAreaIndent")]
		public double TotalGroupAreaIndent { get { return GetValue<double>(TableView.TotalGroupAreaIndentProperty, typeof(TableView)); } set { SetValue(TableView.TotalGroupAreaIndentProperty, value); } }
		/// <summary>
		/// This double is distinct from FixedNoneContentWidth above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "TotalSummaryFixedNoneContentWidth")]
		public double TotalSummaryFixedNoneContentWidth { get { return GetValue<double>(TableView.TotalSummaryFixedNoneContentWidthProperty, typeof(TableView)); } set { SetValue(TableView.TotalSummaryFixedNoneContentWidthProperty, value); } }
		/// <summary>
		/// This is the only member whose EditorBrowsable attribute comes after
		/// DXTypedStyleDescription. The order of attributes in the list has no effect, so it is
		/// hidden from grids and editors like the others.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(TableView),"VerticalScrollBarWidth"), EditorBrowsable(EditorBrowsableState.Never)]
		public double VerticalScrollBarWidth { get { return GetValue<double>(TableView.VerticalScrollBarWidthProperty, typeof(TableView)); } set { SetValue(TableView.VerticalScrollBarWidthProperty, value); } }
	}
}
