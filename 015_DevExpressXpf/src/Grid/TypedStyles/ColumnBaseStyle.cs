/*
 * Exposes the settings of a grid column as strongly typed properties on a style object, so that
 * each setting has a compile-time type when the style is written in code or XAML. Every setting
 * comes as a pair that shares one static dependency property identifier declared on ColumnBase.
 * The plain member reads through the inherited GetValue<T>, passing ColumnBase as owner type, and
 * writes through SetValue. Its _Source twin gets or sets a MarkupExtension through GetSource_ and
 * SetSource. The class keeps no fields of its own, and GetTargetType tells the inherited machinery
 * which element type the style addresses.
 */
namespace DevExpress.Xpf.Grid.TypedStyles {
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Core;
	using System;
	using System.Windows;
	using System.ComponentModel;
	using DevExpress.Xpf.Utils;
	using System.Windows.Controls;
	using System.Windows.Markup;

	/// <summary>
	/// The class declares no fields, so everything it exposes lives wherever the inherited
	/// GetValue, SetValue, GetSource_ and SetSource put it. To add a setting, declare one more pair
	/// of the same shape. That pair names the matching ColumnBase...Property identifier in all four
	/// accessors and repeats the same DXTypedStyleDescription and Category arguments on both
	/// members, as every existing pair does.
	/// </summary>
	public class ColumnBaseStyle : BaseColumnStyle {
		/// <summary>
		/// Reports ColumnBase as the type this style is for. Every getter below also passes
		/// typeof(ColumnBase) to GetValue directly, so a change here would leave those owner
		/// arguments disagreeing with the reported target unless they change too.
		/// </summary>
		protected override Type GetTargetType() { return typeof(ColumnBase); }
		/// <summary>
		/// Plain bool setting. Writing AllowAutoFilter = false calls SetValue with
		/// ColumnBase.AllowAutoFilterProperty and false. Reading calls GetValue&lt;bool&gt; with
		/// that same identifier and ColumnBase as the owner.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowAutoFilter"), Category("Options Filter")]
		public System.Boolean AllowAutoFilter {
			// GetValue takes two inputs, the identifier and the owner type, while SetValue below
			// takes only the identifier and the value. The owner type is therefore used only on
			// the read path.
			get { return GetValue<System.Boolean>(ColumnBase.AllowAutoFilterProperty, typeof(ColumnBase)); }
			// SetValue is called on every assignment, including one that repeats the current
			// value; this class does no equality check first.
			set { SetValue(ColumnBase.AllowAutoFilterProperty, value); }
		}
		/// <summary>
		/// The _Source twin addresses the same AllowAutoFilterProperty but is typed
		/// MarkupExtension, so XAML can give it a Binding or resource extension where the plain
		/// member takes a literal bool. Its matching Category lets a category-grouped property grid
		/// show both members side by side.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AllowAutoFilter")]
		public MarkupExtension AllowAutoFilter_Source {
			// GetSource_ hands back a MarkupExtension object, not a bool, so a caller of this
			// getter gets the extension itself and not what it would evaluate to.
			get { return GetSource_(ColumnBase.AllowAutoFilterProperty); }
			// Whatever is assigned, null included, goes straight to SetSource; nothing here checks
			// the value first.
			set { SetSource(ColumnBase.AllowAutoFilterProperty, value); }
		}
		/// <summary>
		/// Nullable bool. The getter asks GetValue for bool?, so null, true and false are three
		/// distinct values this setting can hold. AllowAutoFilter above can hold only true or
		/// false.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowCellMerge"), Category("Options Layout")]
		public System.Nullable<System.Boolean> AllowCellMerge {
			get { return GetValue<System.Nullable<System.Boolean>>(ColumnBase.AllowCellMergeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowCellMergeProperty, value); }
		}
		/// <summary>
		/// Same category and description arguments as the plain member, written in the other order;
		/// attribute order has no effect on what ComponentModel reads from them.
		/// </summary>
		[Category("Options Layout"), DXTypedStyleDescription(typeof(ColumnBase), "AllowCellMerge")]
		public MarkupExtension AllowCellMerge_Source {
			get { return GetSource_(ColumnBase.AllowCellMergeProperty); }
			set { SetSource(ColumnBase.AllowCellMergeProperty, value); }
		}
		/// <summary>
		/// Typed as the DefaultBoolean enum from DevExpress.Utils and not as bool. Assigning
		/// DefaultBoolean.False therefore passes that enum member to SetValue, and the getter
		/// requests DefaultBoolean back.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AllowColumnFiltering")]
		public DevExpress.Utils.DefaultBoolean AllowColumnFiltering {
			get { return GetValue<DevExpress.Utils.DefaultBoolean>(ColumnBase.AllowColumnFilteringProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowColumnFilteringProperty, value); }
		}
		/// <summary>
		/// Shares AllowColumnFilteringProperty with the plain member above. A literal written there
		/// and an extension written here both address the same ColumnBase identifier.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AllowColumnFiltering")]
		public MarkupExtension AllowColumnFiltering_Source {
			get { return GetSource_(ColumnBase.AllowColumnFilteringProperty); }
			set { SetSource(ColumnBase.AllowColumnFilteringProperty, value); }
		}
		/// <summary>
		/// Carries no Category attribute, and neither does its twin. A property grid that groups by
		/// category puts both in its default group rather than with the filter options.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowConditionalFormattingMenu")]
		public System.Nullable<System.Boolean> AllowConditionalFormattingMenu {
			get { return GetValue<System.Nullable<System.Boolean>>(ColumnBase.AllowConditionalFormattingMenuProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowConditionalFormattingMenuProperty, value); }
		}
		/// <summary>
		/// MarkupExtension counterpart of AllowConditionalFormattingMenu, keyed by
		/// AllowConditionalFormattingMenuProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowConditionalFormattingMenu")]
		public MarkupExtension AllowConditionalFormattingMenu_Source {
			get { return GetSource_(ColumnBase.AllowConditionalFormattingMenuProperty); }
			set { SetSource(ColumnBase.AllowConditionalFormattingMenuProperty, value); }
		}
		/// <summary>
		/// Nullable enum from DevExpress.Xpf.Grid. Because the getter requests
		/// Nullable&lt;AllowedAnyOfFilters&gt; rather than the bare enum, null is a value it can
		/// return.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedAnyOfFilters"), Category("Options Filter")]
		public System.Nullable<DevExpress.Xpf.Grid.AllowedAnyOfFilters> AllowedAnyOfFilters {
			get { return GetValue<System.Nullable<DevExpress.Xpf.Grid.AllowedAnyOfFilters>>(ColumnBase.AllowedAnyOfFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedAnyOfFiltersProperty, value); }
		}
		/// <summary>
		/// Extension-typed twin for AllowedAnyOfFiltersProperty, grouped under Options Filter like
		/// the plain member.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AllowedAnyOfFilters")]
		public MarkupExtension AllowedAnyOfFilters_Source {
			get { return GetSource_(ColumnBase.AllowedAnyOfFiltersProperty); }
			set { SetSource(ColumnBase.AllowedAnyOfFiltersProperty, value); }
		}
		/// <summary>
		/// One of several nullable filter-limiting settings (AnyOf, Between, Binary, DateTime,
		/// Unary) that share this exact shape. Each passes its own ColumnBase identifier, so
		/// setting one never touches the identifier of another.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedBetweenFilters"), Category("Options Filter")]
		public System.Nullable<DevExpress.Xpf.Grid.AllowedBetweenFilters> AllowedBetweenFilters {
			get { return GetValue<System.Nullable<DevExpress.Xpf.Grid.AllowedBetweenFilters>>(ColumnBase.AllowedBetweenFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedBetweenFiltersProperty, value); }
		}
		/// <summary>
		/// MarkupExtension form of AllowedBetweenFilters, using the same identifier.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AllowedBetweenFilters")]
		public MarkupExtension AllowedBetweenFilters_Source {
			get { return GetSource_(ColumnBase.AllowedBetweenFiltersProperty); }
			set { SetSource(ColumnBase.AllowedBetweenFiltersProperty, value); }
		}
		/// <summary>
		/// Nullable AllowedBinaryFilters; assigning null hands null to SetValue under
		/// AllowedBinaryFiltersProperty, and the getter can return it because it asks for the
		/// nullable type.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedBinaryFilters"), Category("Options Filter")]
		public System.Nullable<DevExpress.Xpf.Grid.AllowedBinaryFilters> AllowedBinaryFilters {
			get { return GetValue<System.Nullable<DevExpress.Xpf.Grid.AllowedBinaryFilters>>(ColumnBase.AllowedBinaryFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedBinaryFiltersProperty, value); }
		}
		/// <summary>
		/// Extension-typed twin for AllowedBinaryFiltersProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AllowedBinaryFilters")]
		public MarkupExtension AllowedBinaryFilters_Source {
			get { return GetSource_(ColumnBase.AllowedBinaryFiltersProperty); }
			set { SetSource(ColumnBase.AllowedBinaryFiltersProperty, value); }
		}
		/// <summary>
		/// Nullable AllowedDateTimeFilters, filed under Options Filter with the other
		/// allowed-filter settings.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AllowedDateTimeFilters")]
		public System.Nullable<DevExpress.Xpf.Grid.AllowedDateTimeFilters> AllowedDateTimeFilters {
			get { return GetValue<System.Nullable<DevExpress.Xpf.Grid.AllowedDateTimeFilters>>(ColumnBase.AllowedDateTimeFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedDateTimeFiltersProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin keyed by AllowedDateTimeFiltersProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AllowedDateTimeFilters")]
		public MarkupExtension AllowedDateTimeFilters_Source {
			get { return GetSource_(ColumnBase.AllowedDateTimeFiltersProperty); }
			set { SetSource(ColumnBase.AllowedDateTimeFiltersProperty, value); }
		}
		/// <summary>
		/// DefaultBoolean setting filed under Editing. ReadOnly further down is a separate bool on
		/// its own identifier, and this class does not reconcile the two.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowEditing"), Category("Editing")]
		public DevExpress.Utils.DefaultBoolean AllowEditing {
			get { return GetValue<DevExpress.Utils.DefaultBoolean>(ColumnBase.AllowEditingProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowEditingProperty, value); }
		}
		/// <summary>
		/// Extension twin for AllowEditingProperty, also under Editing.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(ColumnBase), "AllowEditing")]
		public MarkupExtension AllowEditing_Source {
			get { return GetSource_(ColumnBase.AllowEditingProperty); }
			set { SetSource(ColumnBase.AllowEditingProperty, value); }
		}
		/// <summary>
		/// Non-nullable AllowedSortOrders enum from DevExpress.Data, with no Category. The getter
		/// requests the bare enum, so unlike the filter-limiting settings above this member has no
		/// null state.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedSortOrders")]
		public DevExpress.Data.AllowedSortOrders AllowedSortOrders {
			get { return GetValue<DevExpress.Data.AllowedSortOrders>(ColumnBase.AllowedSortOrdersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedSortOrdersProperty, value); }
		}
		/// <summary>
		/// MarkupExtension counterpart for AllowedSortOrdersProperty, likewise uncategorised.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedSortOrders")]
		public MarkupExtension AllowedSortOrders_Source {
			get { return GetSource_(ColumnBase.AllowedSortOrdersProperty); }
			set { SetSource(ColumnBase.AllowedSortOrdersProperty, value); }
		}
		/// <summary>
		/// Nullable AllowedTotalSummaries filed under Data rather than Options Filter, although it
		/// has the same nullable-enum shape as the allowed-filter settings.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "AllowedTotalSummaries")]
		public System.Nullable<DevExpress.Xpf.Grid.AllowedTotalSummaries> AllowedTotalSummaries {
			get { return GetValue<System.Nullable<DevExpress.Xpf.Grid.AllowedTotalSummaries>>(ColumnBase.AllowedTotalSummariesProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedTotalSummariesProperty, value); }
		}
		/// <summary>
		/// Extension twin for AllowedTotalSummariesProperty under Data.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "AllowedTotalSummaries")]
		public MarkupExtension AllowedTotalSummaries_Source {
			get { return GetSource_(ColumnBase.AllowedTotalSummariesProperty); }
			set { SetSource(ColumnBase.AllowedTotalSummariesProperty, value); }
		}
		/// <summary>
		/// Last of the nullable allowed-filter settings, keyed by AllowedUnaryFiltersProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedUnaryFilters"), Category("Options Filter")]
		public System.Nullable<DevExpress.Xpf.Grid.AllowedUnaryFilters> AllowedUnaryFilters {
			get { return GetValue<System.Nullable<DevExpress.Xpf.Grid.AllowedUnaryFilters>>(ColumnBase.AllowedUnaryFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedUnaryFiltersProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for AllowedUnaryFiltersProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedUnaryFilters"), Category("Options Filter")]
		public MarkupExtension AllowedUnaryFilters_Source {
			get { return GetSource_(ColumnBase.AllowedUnaryFiltersProperty); }
			set { SetSource(ColumnBase.AllowedUnaryFiltersProperty, value); }
		}
		/// <summary>
		/// Plain bool under Options Behavior, the same category as TabStop near the end. The two
		/// have separate identifiers and are set independently here.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowFocus"), Category("Options Behavior")]
		public System.Boolean AllowFocus {
			get { return GetValue<System.Boolean>(ColumnBase.AllowFocusProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowFocusProperty, value); }
		}
		/// <summary>
		/// Extension twin for AllowFocusProperty.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(ColumnBase), "AllowFocus")]
		public MarkupExtension AllowFocus_Source {
			get { return GetSource_(ColumnBase.AllowFocusProperty); }
			set { SetSource(ColumnBase.AllowFocusProperty, value); }
		}
		/// <summary>
		/// Uncategorised bool. Reading goes through GetValue&lt;bool&gt; with ColumnBase as owner,
		/// as in every plain member.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowIncrementalSearch")]
		public System.Boolean AllowIncrementalSearch {
			get { return GetValue<System.Boolean>(ColumnBase.AllowIncrementalSearchProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowIncrementalSearchProperty, value); }
		}
		/// <summary>
		/// MarkupExtension form of AllowIncrementalSearch.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowIncrementalSearch")]
		public MarkupExtension AllowIncrementalSearch_Source {
			get { return GetSource_(ColumnBase.AllowIncrementalSearchProperty); }
			set { SetSource(ColumnBase.AllowIncrementalSearchProperty, value); }
		}
		/// <summary>
		/// DefaultBoolean with no Category, so it lands in a property grid's default group, away
		/// from AllowColumnFiltering, which has the same enum type.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowSearchPanel")]
		public DevExpress.Utils.DefaultBoolean AllowSearchPanel {
			get { return GetValue<DevExpress.Utils.DefaultBoolean>(ColumnBase.AllowSearchPanelProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowSearchPanelProperty, value); }
		}
		/// <summary>
		/// Extension twin for AllowSearchPanelProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowSearchPanel")]
		public MarkupExtension AllowSearchPanel_Source {
			get { return GetSource_(ColumnBase.AllowSearchPanelProperty); }
			set { SetSource(ColumnBase.AllowSearchPanelProperty, value); }
		}
		/// <summary>
		/// DefaultBoolean filed under Layout. AllowedSortOrders and DefaultSortOrder are separate
		/// identifiers that this class does not link to it.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowSorting"), Category("Layout")]
		public DevExpress.Utils.DefaultBoolean AllowSorting {
			get { return GetValue<DevExpress.Utils.DefaultBoolean>(ColumnBase.AllowSortingProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowSortingProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for AllowSortingProperty, under Layout.
		/// </summary>
		[Category("Layout"), DXTypedStyleDescription(typeof(ColumnBase), "AllowSorting")]
		public MarkupExtension AllowSorting_Source {
			get { return GetSource_(ColumnBase.AllowSortingProperty); }
			set { SetSource(ColumnBase.AllowSortingProperty, value); }
		}
		/// <summary>
		/// Bool under Data, next to UnboundExpression and UnboundType further down. No cross-check
		/// between the three happens in this class.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "AllowUnboundExpressionEditor")]
		public System.Boolean AllowUnboundExpressionEditor {
			get { return GetValue<System.Boolean>(ColumnBase.AllowUnboundExpressionEditorProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowUnboundExpressionEditorProperty, value); }
		}
		/// <summary>
		/// Extension twin for AllowUnboundExpressionEditorProperty.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "AllowUnboundExpressionEditor")]
		public MarkupExtension AllowUnboundExpressionEditor_Source {
			get { return GetSource_(ColumnBase.AllowUnboundExpressionEditorProperty); }
			set { SetSource(ColumnBase.AllowUnboundExpressionEditorProperty, value); }
		}
		/// <summary>
		/// Browsable(false) hides this member from designer property grids, and
		/// EditorBrowsable(Never) hides it from code completion. It stays public, so code and XAML
		/// that name it still compile and reach SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterCondition"), Category("Options Filter"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public DevExpress.Xpf.Grid.AutoFilterCondition AutoFilterCondition {
			get { return GetValue<DevExpress.Xpf.Grid.AutoFilterCondition>(ColumnBase.AutoFilterConditionProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterConditionProperty, value); }
		}
		/// <summary>
		/// The _Source twin carries the same two hiding attributes, so neither way of setting
		/// AutoFilterCondition shows in designers or completion lists.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterCondition"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public MarkupExtension AutoFilterCondition_Source {
			get { return GetSource_(ColumnBase.AutoFilterConditionProperty); }
			set { SetSource(ColumnBase.AutoFilterConditionProperty, value); }
		}
		/// <summary>
		/// Nullable ClauseType from DevExpress.Data.Filtering.Helpers. Null is distinct from any
		/// clause value, and the getter can return it.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterCriteria"), Category("Options Filter")]
		public System.Nullable<DevExpress.Data.Filtering.Helpers.ClauseType> AutoFilterCriteria {
			get { return GetValue<System.Nullable<DevExpress.Data.Filtering.Helpers.ClauseType>>(ColumnBase.AutoFilterCriteriaProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterCriteriaProperty, value); }
		}
		/// <summary>
		/// Extension twin for AutoFilterCriteriaProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterCriteria")]
		public MarkupExtension AutoFilterCriteria_Source {
			get { return GetSource_(ColumnBase.AutoFilterCriteriaProperty); }
			set { SetSource(ColumnBase.AutoFilterCriteriaProperty, value); }
		}
		/// <summary>
		/// WPF Style reference, under "Appearance " with the other style and template settings. A
		/// null assignment is forwarded unchanged to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterRowCellStyle"), Category("Appearance ")]
		public System.Windows.Style AutoFilterRowCellStyle {
			get { return GetValue<System.Windows.Style>(ColumnBase.AutoFilterRowCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterRowCellStyleProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for AutoFilterRowCellStyleProperty, where a StaticResource or
		/// DynamicResource extension can stand in for a literal Style.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterRowCellStyle")]
		public MarkupExtension AutoFilterRowCellStyle_Source {
			get { return GetSource_(ColumnBase.AutoFilterRowCellStyleProperty); }
			set { SetSource(ColumnBase.AutoFilterRowCellStyleProperty, value); }
		}
		/// <summary>
		/// ControlTemplate used for the auto-filter row's display state; the edit-state template is
		/// the next pair, on its own identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterRowDisplayTemplate"), Category("Appearance ")]
		public System.Windows.Controls.ControlTemplate AutoFilterRowDisplayTemplate {
			get { return GetValue<System.Windows.Controls.ControlTemplate>(ColumnBase.AutoFilterRowDisplayTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterRowDisplayTemplateProperty, value); }
		}
		/// <summary>
		/// Extension twin for AutoFilterRowDisplayTemplateProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterRowDisplayTemplate")]
		public MarkupExtension AutoFilterRowDisplayTemplate_Source {
			get { return GetSource_(ColumnBase.AutoFilterRowDisplayTemplateProperty); }
			set { SetSource(ColumnBase.AutoFilterRowDisplayTemplateProperty, value); }
		}
		/// <summary>
		/// ControlTemplate for the auto-filter row's edit state, keyed separately from the display
		/// template above.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterRowEditTemplate"), Category("Appearance ")]
		public System.Windows.Controls.ControlTemplate AutoFilterRowEditTemplate {
			get { return GetValue<System.Windows.Controls.ControlTemplate>(ColumnBase.AutoFilterRowEditTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterRowEditTemplateProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for AutoFilterRowEditTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterRowEditTemplate"), Category("Appearance ")]
		public MarkupExtension AutoFilterRowEditTemplate_Source {
			get { return GetSource_(ColumnBase.AutoFilterRowEditTemplateProperty); }
			set { SetSource(ColumnBase.AutoFilterRowEditTemplateProperty, value); }
		}
		/// <summary>
		/// Typed object, so any value, boxed value types included, passes to SetValue and comes
		/// back from GetValue&lt;object&gt; with no conversion. It has Browsable(false) but, unlike
		/// AutoFilterCondition, no EditorBrowsable, so it is hidden from property grids yet still
		/// offered by code completion.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterValue"), Category("Options Filter"), Browsable(false)]
		public System.Object AutoFilterValue {
			get { return GetValue<System.Object>(ColumnBase.AutoFilterValueProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterValueProperty, value); }
		}
		/// <summary>
		/// Extension twin, with the same Browsable(false) as the plain member.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterValue"), Category("Options Filter"), Browsable(false)]
		public MarkupExtension AutoFilterValue_Source {
			get { return GetSource_(ColumnBase.AutoFilterValueProperty); }
			set { SetSource(ColumnBase.AutoFilterValueProperty, value); }
		}
		/// <summary>
		/// BestFitArea enum, first of the three settings under the "BestFit" category.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(ColumnBase), "BestFitArea")]
		public DevExpress.Xpf.Grid.BestFitArea BestFitArea {
			get { return GetValue<DevExpress.Xpf.Grid.BestFitArea>(ColumnBase.BestFitAreaProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.BestFitAreaProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for BestFitAreaProperty.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(ColumnBase), "BestFitArea")]
		public MarkupExtension BestFitArea_Source {
			get { return GetSource_(ColumnBase.BestFitAreaProperty); }
			set { SetSource(ColumnBase.BestFitAreaProperty, value); }
		}
		/// <summary>
		/// Int32 with no range check in this class. Assigning 50 passes 50 to SetValue under
		/// BestFitMaxRowCountProperty, and zero or a negative number is forwarded just the same.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(ColumnBase), "BestFitMaxRowCount")]
		public System.Int32 BestFitMaxRowCount {
			get { return GetValue<System.Int32>(ColumnBase.BestFitMaxRowCountProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.BestFitMaxRowCountProperty, value); }
		}
		/// <summary>
		/// Extension twin for BestFitMaxRowCountProperty, so the count can come from a binding
		/// rather than a literal.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(ColumnBase), "BestFitMaxRowCount")]
		public MarkupExtension BestFitMaxRowCount_Source {
			get { return GetSource_(ColumnBase.BestFitMaxRowCountProperty); }
			set { SetSource(ColumnBase.BestFitMaxRowCountProperty, value); }
		}
		/// <summary>
		/// BestFitMode comes from DevExpress.Xpf.Core, not from the grid namespace that BestFitArea
		/// uses. Both are still ColumnBase identifiers.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(ColumnBase), "BestFitMode")]
		public DevExpress.Xpf.Core.BestFitMode BestFitMode {
			get { return GetValue<DevExpress.Xpf.Core.BestFitMode>(ColumnBase.BestFitModeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.BestFitModeProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for BestFitModeProperty.
		/// </summary>
		[Category("BestFit"), DXTypedStyleDescription(typeof(ColumnBase), "BestFitMode")]
		public MarkupExtension BestFitMode_Source {
			get { return GetSource_(ColumnBase.BestFitModeProperty); }
			set { SetSource(ColumnBase.BestFitModeProperty, value); }
		}
		/// <summary>
		/// Style for ordinary data cells. AutoFilterRowCellStyle and NewItemRowCellStyle cover
		/// other rows on their own identifiers.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "CellStyle"), Category("Appearance ")]
		public System.Windows.Style CellStyle {
			get { return GetValue<System.Windows.Style>(ColumnBase.CellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CellStyleProperty, value); }
		}
		/// <summary>
		/// Extension twin for CellStyleProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "CellStyle")]
		public MarkupExtension CellStyle_Source {
			get { return GetSource_(ColumnBase.CellStyleProperty); }
			set { SetSource(ColumnBase.CellStyleProperty, value); }
		}
		/// <summary>
		/// DataTemplate for cells. CellTemplateSelector in the next pair is a separate setting, and
		/// this class does not choose between the two.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "CellTemplate"), Category("Appearance ")]
		public System.Windows.DataTemplate CellTemplate {
			get { return GetValue<System.Windows.DataTemplate>(ColumnBase.CellTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CellTemplateProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for CellTemplateProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "CellTemplate")]
		public MarkupExtension CellTemplate_Source {
			get { return GetSource_(ColumnBase.CellTemplateProperty); }
			set { SetSource(ColumnBase.CellTemplateProperty, value); }
		}
		/// <summary>
		/// DataTemplateSelector from System.Windows.Controls, stored under its own identifier
		/// alongside CellTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "CellTemplateSelector"), Category("Appearance ")]
		public System.Windows.Controls.DataTemplateSelector CellTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(ColumnBase.CellTemplateSelectorProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CellTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Extension twin for CellTemplateSelectorProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "CellTemplateSelector")]
		public MarkupExtension CellTemplateSelector_Source {
			get { return GetSource_(ColumnBase.CellTemplateSelectorProperty); }
			set { SetSource(ColumnBase.CellTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Object-typed caption, so a string or any other content object is accepted as-is. It sits
		/// under Data rather than Appearance.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "ColumnChooserHeaderCaption")]
		public System.Object ColumnChooserHeaderCaption {
			get { return GetValue<System.Object>(ColumnBase.ColumnChooserHeaderCaptionProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ColumnChooserHeaderCaptionProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for ColumnChooserHeaderCaptionProperty.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "ColumnChooserHeaderCaption")]
		public MarkupExtension ColumnChooserHeaderCaption_Source {
			get { return GetSource_(ColumnBase.ColumnChooserHeaderCaptionProperty); }
			set { SetSource(ColumnBase.ColumnChooserHeaderCaptionProperty, value); }
		}
		/// <summary>
		/// ColumnFilterMode enum from the grid namespace, under Options Filter.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ColumnFilterMode")]
		public DevExpress.Xpf.Grid.ColumnFilterMode ColumnFilterMode {
			get { return GetValue<DevExpress.Xpf.Grid.ColumnFilterMode>(ColumnBase.ColumnFilterModeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ColumnFilterModeProperty, value); }
		}
		/// <summary>
		/// Extension twin for ColumnFilterModeProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ColumnFilterMode")]
		public MarkupExtension ColumnFilterMode_Source {
			get { return GetSource_(ColumnBase.ColumnFilterModeProperty); }
			set { SetSource(ColumnBase.ColumnFilterModeProperty, value); }
		}
		/// <summary>
		/// Int32 cap for the filter popup. As with BestFitMaxRowCount, no bounds are enforced
		/// before SetValue.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ColumnFilterPopupMaxRecordsCount")]
		public System.Int32 ColumnFilterPopupMaxRecordsCount {
			get { return GetValue<System.Int32>(ColumnBase.ColumnFilterPopupMaxRecordsCountProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ColumnFilterPopupMaxRecordsCountProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for ColumnFilterPopupMaxRecordsCountProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ColumnFilterPopupMaxRecordsCount")]
		public MarkupExtension ColumnFilterPopupMaxRecordsCount_Source {
			get { return GetSource_(ColumnBase.ColumnFilterPopupMaxRecordsCountProperty); }
			set { SetSource(ColumnBase.ColumnFilterPopupMaxRecordsCountProperty, value); }
		}
		/// <summary>
		/// Style for header content; TotalSummaryContentStyle further down is the matching setting
		/// for the summary area.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "ColumnHeaderContentStyle")]
		public System.Windows.Style ColumnHeaderContentStyle {
			get { return GetValue<System.Windows.Style>(ColumnBase.ColumnHeaderContentStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ColumnHeaderContentStyleProperty, value); }
		}
		/// <summary>
		/// Extension twin for ColumnHeaderContentStyleProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "ColumnHeaderContentStyle")]
		public MarkupExtension ColumnHeaderContentStyle_Source {
			get { return GetSource_(ColumnBase.ColumnHeaderContentStyleProperty); }
			set { SetSource(ColumnBase.ColumnHeaderContentStyleProperty, value); }
		}
		/// <summary>
		/// Uncategorised bool, read back through GetValue&lt;bool&gt;.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "CopyValueAsDisplayText")]
		public System.Boolean CopyValueAsDisplayText {
			get { return GetValue<System.Boolean>(ColumnBase.CopyValueAsDisplayTextProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CopyValueAsDisplayTextProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for CopyValueAsDisplayTextProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "CopyValueAsDisplayText")]
		public MarkupExtension CopyValueAsDisplayText_Source {
			get { return GetSource_(ColumnBase.CopyValueAsDisplayTextProperty); }
			set { SetSource(ColumnBase.CopyValueAsDisplayTextProperty, value); }
		}
		/// <summary>
		/// DataTemplate filed under Options Filter rather than Appearance, although it is a
		/// template.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "CustomColumnFilterPopupTemplate"), Category("Options Filter")]
		public System.Windows.DataTemplate CustomColumnFilterPopupTemplate {
			get { return GetValue<System.Windows.DataTemplate>(ColumnBase.CustomColumnFilterPopupTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CustomColumnFilterPopupTemplateProperty, value); }
		}
		/// <summary>
		/// Extension twin for CustomColumnFilterPopupTemplateProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "CustomColumnFilterPopupTemplate")]
		public MarkupExtension CustomColumnFilterPopupTemplate_Source {
			get { return GetSource_(ColumnBase.CustomColumnFilterPopupTemplateProperty); }
			set { SetSource(ColumnBase.CustomColumnFilterPopupTemplateProperty, value); }
		}
		/// <summary>
		/// Uses System.ComponentModel.ListSortDirection (Ascending or Descending). SortOrder near
		/// the end uses DevExpress.Data.ColumnSortOrder on a different identifier, so the two are
		/// not interchangeable.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "DefaultSortOrder")]
		public System.ComponentModel.ListSortDirection DefaultSortOrder {
			get { return GetValue<System.ComponentModel.ListSortDirection>(ColumnBase.DefaultSortOrderProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.DefaultSortOrderProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for DefaultSortOrderProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "DefaultSortOrder")]
		public MarkupExtension DefaultSortOrder_Source {
			get { return GetSource_(ColumnBase.DefaultSortOrderProperty); }
			set { SetSource(ColumnBase.DefaultSortOrderProperty, value); }
		}
		/// <summary>
		/// ControlTemplate under Editing for the non-editing state; EditTemplate below is the
		/// editing counterpart.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "DisplayTemplate"), Category("Editing")]
		public System.Windows.Controls.ControlTemplate DisplayTemplate {
			get { return GetValue<System.Windows.Controls.ControlTemplate>(ColumnBase.DisplayTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.DisplayTemplateProperty, value); }
		}
		/// <summary>
		/// Extension twin for DisplayTemplateProperty.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(ColumnBase), "DisplayTemplate")]
		public MarkupExtension DisplayTemplate_Source {
			get { return GetSource_(ColumnBase.DisplayTemplateProperty); }
			set { SetSource(ColumnBase.DisplayTemplateProperty, value); }
		}
		/// <summary>
		/// Object-typed caption for the edit form, taking any value as ColumnChooserHeaderCaption
		/// does.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormCaption")]
		public System.Object EditFormCaption {
			get { return GetValue<System.Object>(ColumnBase.EditFormCaptionProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormCaptionProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for EditFormCaptionProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormCaption")]
		public MarkupExtension EditFormCaption_Source {
			get { return GetSource_(ColumnBase.EditFormCaptionProperty); }
			set { SetSource(ColumnBase.EditFormCaptionProperty, value); }
		}
		/// <summary>
		/// Nullable Int32, so null is kept apart from every number. Assigning 2 passes 2 to
		/// SetValue, while assigning null passes null.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormColumnSpan")]
		public System.Nullable<System.Int32> EditFormColumnSpan {
			get { return GetValue<System.Nullable<System.Int32>>(ColumnBase.EditFormColumnSpanProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormColumnSpanProperty, value); }
		}
		/// <summary>
		/// Extension twin for EditFormColumnSpanProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormColumnSpan")]
		public MarkupExtension EditFormColumnSpan_Source {
			get { return GetSource_(ColumnBase.EditFormColumnSpanProperty); }
			set { SetSource(ColumnBase.EditFormColumnSpanProperty, value); }
		}
		/// <summary>
		/// Nullable Int32 with the same shape as EditFormColumnSpan, keyed by
		/// EditFormRowSpanProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormRowSpan")]
		public System.Nullable<System.Int32> EditFormRowSpan {
			get { return GetValue<System.Nullable<System.Int32>>(ColumnBase.EditFormRowSpanProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormRowSpanProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for EditFormRowSpanProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormRowSpan")]
		public MarkupExtension EditFormRowSpan_Source {
			get { return GetSource_(ColumnBase.EditFormRowSpanProperty); }
			set { SetSource(ColumnBase.EditFormRowSpanProperty, value); }
		}
		/// <summary>
		/// Plain bool among the edit-form settings, none of which carries a Category.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormStartNewRow")]
		public System.Boolean EditFormStartNewRow {
			get { return GetValue<System.Boolean>(ColumnBase.EditFormStartNewRowProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormStartNewRowProperty, value); }
		}
		/// <summary>
		/// Extension twin for EditFormStartNewRowProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormStartNewRow")]
		public MarkupExtension EditFormStartNewRow_Source {
			get { return GetSource_(ColumnBase.EditFormStartNewRowProperty); }
			set { SetSource(ColumnBase.EditFormStartNewRowProperty, value); }
		}
		/// <summary>
		/// DataTemplate for the edit form.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormTemplate")]
		public System.Windows.DataTemplate EditFormTemplate {
			get { return GetValue<System.Windows.DataTemplate>(ColumnBase.EditFormTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormTemplateProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for EditFormTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormTemplate")]
		public MarkupExtension EditFormTemplate_Source {
			get { return GetSource_(ColumnBase.EditFormTemplateProperty); }
			set { SetSource(ColumnBase.EditFormTemplateProperty, value); }
		}
		/// <summary>
		/// Nullable bool, so null is a third state beside true and false.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormVisible")]
		public System.Nullable<System.Boolean> EditFormVisible {
			get { return GetValue<System.Nullable<System.Boolean>>(ColumnBase.EditFormVisibleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormVisibleProperty, value); }
		}
		/// <summary>
		/// Extension twin for EditFormVisibleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormVisible")]
		public MarkupExtension EditFormVisible_Source {
			get { return GetSource_(ColumnBase.EditFormVisibleProperty); }
			set { SetSource(ColumnBase.EditFormVisibleProperty, value); }
		}
		/// <summary>
		/// Non-nullable Int32, unlike the two span settings. There is no null state, and any
		/// integer is forwarded unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormVisibleIndex")]
		public System.Int32 EditFormVisibleIndex {
			get { return GetValue<System.Int32>(ColumnBase.EditFormVisibleIndexProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormVisibleIndexProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for EditFormVisibleIndexProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormVisibleIndex")]
		public MarkupExtension EditFormVisibleIndex_Source {
			get { return GetSource_(ColumnBase.EditFormVisibleIndexProperty); }
			set { SetSource(ColumnBase.EditFormVisibleIndexProperty, value); }
		}
		/// <summary>
		/// Reference of type BaseEditSettings from DevExpress.Xpf.Editors.Settings, under Editing.
		/// The getter asks GetValue for that type.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditSettings"), Category("Editing")]
		public DevExpress.Xpf.Editors.Settings.BaseEditSettings EditSettings {
			get { return GetValue<DevExpress.Xpf.Editors.Settings.BaseEditSettings>(ColumnBase.EditSettingsProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditSettingsProperty, value); }
		}
		/// <summary>
		/// Extension twin for EditSettingsProperty.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(ColumnBase), "EditSettings")]
		public MarkupExtension EditSettings_Source {
			get { return GetSource_(ColumnBase.EditSettingsProperty); }
			set { SetSource(ColumnBase.EditSettingsProperty, value); }
		}
		/// <summary>
		/// ControlTemplate for the editing state, the counterpart of DisplayTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditTemplate"), Category("Editing")]
		public System.Windows.Controls.ControlTemplate EditTemplate {
			get { return GetValue<System.Windows.Controls.ControlTemplate>(ColumnBase.EditTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditTemplateProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for EditTemplateProperty.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(ColumnBase), "EditTemplate")]
		public MarkupExtension EditTemplate_Source {
			get { return GetSource_(ColumnBase.EditTemplateProperty); }
			set { SetSource(ColumnBase.EditTemplateProperty, value); }
		}
		/// <summary>
		/// String under Data. Null and empty strings reach SetValue without any check here.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "FieldName")]
		public System.String FieldName {
			get { return GetValue<System.String>(ColumnBase.FieldNameProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.FieldNameProperty, value); }
		}
		/// <summary>
		/// Extension twin for FieldNameProperty.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "FieldName")]
		public MarkupExtension FieldName_Source {
			get { return GetSource_(ColumnBase.FieldNameProperty); }
			set { SetSource(ColumnBase.FieldNameProperty, value); }
		}
		/// <summary>
		/// DataTemplate under "Appearance ".
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "FilterEditorHeaderTemplate"), Category("Appearance ")]
		public System.Windows.DataTemplate FilterEditorHeaderTemplate {
			get { return GetValue<System.Windows.DataTemplate>(ColumnBase.FilterEditorHeaderTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.FilterEditorHeaderTemplateProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for FilterEditorHeaderTemplateProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "FilterEditorHeaderTemplate")]
		public MarkupExtension FilterEditorHeaderTemplate_Source {
			get { return GetSource_(ColumnBase.FilterEditorHeaderTemplateProperty); }
			set { SetSource(ColumnBase.FilterEditorHeaderTemplateProperty, value); }
		}
		/// <summary>
		/// FilterPopupMode enum from the grid namespace, under Options Filter.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "FilterPopupMode")]
		public DevExpress.Xpf.Grid.FilterPopupMode FilterPopupMode {
			get { return GetValue<DevExpress.Xpf.Grid.FilterPopupMode>(ColumnBase.FilterPopupModeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.FilterPopupModeProperty, value); }
		}
		/// <summary>
		/// Extension twin for FilterPopupModeProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "FilterPopupMode")]
		public MarkupExtension FilterPopupMode_Source {
			get { return GetSource_(ColumnBase.FilterPopupModeProperty); }
			set { SetSource(ColumnBase.FilterPopupModeProperty, value); }
		}
		/// <summary>
		/// DataTemplate whose selector counterpart is the next pair. Both are exposed
		/// independently, in the same way as CellTemplate and CellTemplateSelector.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "HeaderCustomizationAreaTemplate")]
		public System.Windows.DataTemplate HeaderCustomizationAreaTemplate {
			get { return GetValue<System.Windows.DataTemplate>(ColumnBase.HeaderCustomizationAreaTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.HeaderCustomizationAreaTemplateProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for HeaderCustomizationAreaTemplateProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "HeaderCustomizationAreaTemplate")]
		public MarkupExtension HeaderCustomizationAreaTemplate_Source {
			get { return GetSource_(ColumnBase.HeaderCustomizationAreaTemplateProperty); }
			set { SetSource(ColumnBase.HeaderCustomizationAreaTemplateProperty, value); }
		}
		/// <summary>
		/// DataTemplateSelector kept on its own identifier beside the template above.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "HeaderCustomizationAreaTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector HeaderCustomizationAreaTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(ColumnBase.HeaderCustomizationAreaTemplateSelectorProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.HeaderCustomizationAreaTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Extension twin for HeaderCustomizationAreaTemplateSelectorProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "HeaderCustomizationAreaTemplateSelector")]
		public MarkupExtension HeaderCustomizationAreaTemplateSelector_Source {
			get { return GetSource_(ColumnBase.HeaderCustomizationAreaTemplateSelectorProperty); }
			set { SetSource(ColumnBase.HeaderCustomizationAreaTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Bool under Options Filter. ImmediateUpdateColumnFilter in the next pair is a separate
		/// identifier with the same type.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ImmediateUpdateAutoFilter")]
		public System.Boolean ImmediateUpdateAutoFilter {
			get { return GetValue<System.Boolean>(ColumnBase.ImmediateUpdateAutoFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ImmediateUpdateAutoFilterProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for ImmediateUpdateAutoFilterProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ImmediateUpdateAutoFilter")]
		public MarkupExtension ImmediateUpdateAutoFilter_Source {
			get { return GetSource_(ColumnBase.ImmediateUpdateAutoFilterProperty); }
			set { SetSource(ColumnBase.ImmediateUpdateAutoFilterProperty, value); }
		}
		/// <summary>
		/// Bool twin-in-shape to the previous setting, keyed by
		/// ImmediateUpdateColumnFilterProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ImmediateUpdateColumnFilter")]
		public System.Boolean ImmediateUpdateColumnFilter {
			get { return GetValue<System.Boolean>(ColumnBase.ImmediateUpdateColumnFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ImmediateUpdateColumnFilterProperty, value); }
		}
		/// <summary>
		/// Extension twin for ImmediateUpdateColumnFilterProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ImmediateUpdateColumnFilter")]
		public MarkupExtension ImmediateUpdateColumnFilter_Source {
			get { return GetSource_(ColumnBase.ImmediateUpdateColumnFilterProperty); }
			set { SetSource(ColumnBase.ImmediateUpdateColumnFilterProperty, value); }
		}
		/// <summary>
		/// Bool under Data, read and written like every other plain member.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "IsSmart")]
		public System.Boolean IsSmart {
			get { return GetValue<System.Boolean>(ColumnBase.IsSmartProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.IsSmartProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for IsSmartProperty.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "IsSmart")]
		public MarkupExtension IsSmart_Source {
			get { return GetSource_(ColumnBase.IsSmartProperty); }
			set { SetSource(ColumnBase.IsSmartProperty, value); }
		}
		/// <summary>
		/// Style for the new-item row's cells, kept apart from CellStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "NewItemRowCellStyle"), Category("Appearance ")]
		public System.Windows.Style NewItemRowCellStyle {
			get { return GetValue<System.Windows.Style>(ColumnBase.NewItemRowCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.NewItemRowCellStyleProperty, value); }
		}
		/// <summary>
		/// Extension twin for NewItemRowCellStyleProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "NewItemRowCellStyle")]
		public MarkupExtension NewItemRowCellStyle_Source {
			get { return GetSource_(ColumnBase.NewItemRowCellStyleProperty); }
			set { SetSource(ColumnBase.NewItemRowCellStyleProperty, value); }
		}
		/// <summary>
		/// First of three Style settings filed under "Appearance Print", with
		/// PrintColumnHeaderStyle and PrintTotalSummaryStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "PrintCellStyle"), Category("Appearance Print")]
		public System.Windows.Style PrintCellStyle {
			get { return GetValue<System.Windows.Style>(ColumnBase.PrintCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.PrintCellStyleProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for PrintCellStyleProperty.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(ColumnBase), "PrintCellStyle")]
		public MarkupExtension PrintCellStyle_Source {
			get { return GetSource_(ColumnBase.PrintCellStyleProperty); }
			set { SetSource(ColumnBase.PrintCellStyleProperty, value); }
		}
		/// <summary>
		/// Print-time Style for column headers, separate from ColumnHeaderContentStyle.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(ColumnBase), "PrintColumnHeaderStyle")]
		public System.Windows.Style PrintColumnHeaderStyle {
			get { return GetValue<System.Windows.Style>(ColumnBase.PrintColumnHeaderStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.PrintColumnHeaderStyleProperty, value); }
		}
		/// <summary>
		/// Extension twin for PrintColumnHeaderStyleProperty.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(ColumnBase), "PrintColumnHeaderStyle")]
		public MarkupExtension PrintColumnHeaderStyle_Source {
			get { return GetSource_(ColumnBase.PrintColumnHeaderStyleProperty); }
			set { SetSource(ColumnBase.PrintColumnHeaderStyleProperty, value); }
		}
		/// <summary>
		/// Print-time Style for the total summary, separate from TotalSummaryContentStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "PrintTotalSummaryStyle"), Category("Appearance Print")]
		public System.Windows.Style PrintTotalSummaryStyle {
			get { return GetValue<System.Windows.Style>(ColumnBase.PrintTotalSummaryStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.PrintTotalSummaryStyleProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for PrintTotalSummaryStyleProperty.
		/// </summary>
		[Category("Appearance Print"), DXTypedStyleDescription(typeof(ColumnBase), "PrintTotalSummaryStyle")]
		public MarkupExtension PrintTotalSummaryStyle_Source {
			get { return GetSource_(ColumnBase.PrintTotalSummaryStyleProperty); }
			set { SetSource(ColumnBase.PrintTotalSummaryStyleProperty, value); }
		}
		/// <summary>
		/// Plain bool under Editing, set independently of the DefaultBoolean AllowEditing.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ReadOnly"), Category("Editing")]
		public System.Boolean ReadOnly {
			get { return GetValue<System.Boolean>(ColumnBase.ReadOnlyProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ReadOnlyProperty, value); }
		}
		/// <summary>
		/// Extension twin for ReadOnlyProperty.
		/// </summary>
		[Category("Editing"), DXTypedStyleDescription(typeof(ColumnBase), "ReadOnly")]
		public MarkupExtension ReadOnly_Source {
			get { return GetSource_(ColumnBase.ReadOnlyProperty); }
			set { SetSource(ColumnBase.ReadOnlyProperty, value); }
		}
		/// <summary>
		/// Uncategorised bool, read through GetValue&lt;bool&gt;.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "RoundDateTimeForColumnFilter")]
		public System.Boolean RoundDateTimeForColumnFilter {
			get { return GetValue<System.Boolean>(ColumnBase.RoundDateTimeForColumnFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.RoundDateTimeForColumnFilterProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for RoundDateTimeForColumnFilterProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "RoundDateTimeForColumnFilter")]
		public MarkupExtension RoundDateTimeForColumnFilter_Source {
			get { return GetSource_(ColumnBase.RoundDateTimeForColumnFilterProperty); }
			set { SetSource(ColumnBase.RoundDateTimeForColumnFilterProperty, value); }
		}
		/// <summary>
		/// DefaultBoolean under Options Filter. The next pair has the same type and a separate
		/// identifier.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ShowAllTableValuesInCheckedFilterPopup")]
		public DevExpress.Utils.DefaultBoolean ShowAllTableValuesInCheckedFilterPopup {
			get { return GetValue<DevExpress.Utils.DefaultBoolean>(ColumnBase.ShowAllTableValuesInCheckedFilterPopupProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowAllTableValuesInCheckedFilterPopupProperty, value); }
		}
		/// <summary>
		/// Extension twin for ShowAllTableValuesInCheckedFilterPopupProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ShowAllTableValuesInCheckedFilterPopup")]
		public MarkupExtension ShowAllTableValuesInCheckedFilterPopup_Source {
			get { return GetSource_(ColumnBase.ShowAllTableValuesInCheckedFilterPopupProperty); }
			set { SetSource(ColumnBase.ShowAllTableValuesInCheckedFilterPopupProperty, value); }
		}
		/// <summary>
		/// DefaultBoolean, keyed by ShowAllTableValuesInFilterPopupProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ShowAllTableValuesInFilterPopup")]
		public DevExpress.Utils.DefaultBoolean ShowAllTableValuesInFilterPopup {
			get { return GetValue<DevExpress.Utils.DefaultBoolean>(ColumnBase.ShowAllTableValuesInFilterPopupProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowAllTableValuesInFilterPopupProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for ShowAllTableValuesInFilterPopupProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ShowAllTableValuesInFilterPopup")]
		public MarkupExtension ShowAllTableValuesInFilterPopup_Source {
			get { return GetSource_(ColumnBase.ShowAllTableValuesInFilterPopupProperty); }
			set { SetSource(ColumnBase.ShowAllTableValuesInFilterPopupProperty, value); }
		}
		/// <summary>
		/// Nullable bool, so null is carried separately from true and false.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ShowCriteriaInAutoFilterRow")]
		public System.Nullable<System.Boolean> ShowCriteriaInAutoFilterRow {
			get { return GetValue<System.Nullable<System.Boolean>>(ColumnBase.ShowCriteriaInAutoFilterRowProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowCriteriaInAutoFilterRowProperty, value); }
		}
		/// <summary>
		/// Extension twin for ShowCriteriaInAutoFilterRowProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ShowCriteriaInAutoFilterRow")]
		public MarkupExtension ShowCriteriaInAutoFilterRow_Source {
			get { return GetSource_(ColumnBase.ShowCriteriaInAutoFilterRowProperty); }
			set { SetSource(ColumnBase.ShowCriteriaInAutoFilterRowProperty, value); }
		}
		/// <summary>
		/// Plain bool under Options Filter.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ShowEmptyDateFilter")]
		public System.Boolean ShowEmptyDateFilter {
			get { return GetValue<System.Boolean>(ColumnBase.ShowEmptyDateFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowEmptyDateFilterProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for ShowEmptyDateFilterProperty.
		/// </summary>
		[Category("Options Filter"), DXTypedStyleDescription(typeof(ColumnBase), "ShowEmptyDateFilter")]
		public MarkupExtension ShowEmptyDateFilter_Source {
			get { return GetSource_(ColumnBase.ShowEmptyDateFilterProperty); }
			set { SetSource(ColumnBase.ShowEmptyDateFilterProperty, value); }
		}
		/// <summary>
		/// The only setting filed under "Options Column".
		/// </summary>
		[Category("Options Column"), DXTypedStyleDescription(typeof(ColumnBase), "ShowInColumnChooser")]
		public System.Boolean ShowInColumnChooser {
			get { return GetValue<System.Boolean>(ColumnBase.ShowInColumnChooserProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowInColumnChooserProperty, value); }
		}
		/// <summary>
		/// Extension twin for ShowInColumnChooserProperty.
		/// </summary>
		[Category("Options Column"), DXTypedStyleDescription(typeof(ColumnBase), "ShowInColumnChooser")]
		public MarkupExtension ShowInColumnChooser_Source {
			get { return GetSource_(ColumnBase.ShowInColumnChooserProperty); }
			set { SetSource(ColumnBase.ShowInColumnChooserProperty, value); }
		}
		/// <summary>
		/// DefaultBoolean filed under Layout, the same category as AllowSorting.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ShowValidationAttributeErrors"), Category("Layout")]
		public DevExpress.Utils.DefaultBoolean ShowValidationAttributeErrors {
			get { return GetValue<DevExpress.Utils.DefaultBoolean>(ColumnBase.ShowValidationAttributeErrorsProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowValidationAttributeErrorsProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for ShowValidationAttributeErrorsProperty.
		/// </summary>
		[Category("Layout"), DXTypedStyleDescription(typeof(ColumnBase), "ShowValidationAttributeErrors")]
		public MarkupExtension ShowValidationAttributeErrors_Source {
			get { return GetSource_(ColumnBase.ShowValidationAttributeErrorsProperty); }
			set { SetSource(ColumnBase.ShowValidationAttributeErrorsProperty, value); }
		}
		/// <summary>
		/// Uncategorised string. FieldName uses a different identifier, and no relation between the
		/// two is checked here.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "SortFieldName")]
		public System.String SortFieldName {
			get { return GetValue<System.String>(ColumnBase.SortFieldNameProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.SortFieldNameProperty, value); }
		}
		/// <summary>
		/// Extension twin for SortFieldNameProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "SortFieldName")]
		public MarkupExtension SortFieldName_Source {
			get { return GetSource_(ColumnBase.SortFieldNameProperty); }
			set { SetSource(ColumnBase.SortFieldNameProperty, value); }
		}
		/// <summary>
		/// Int32 hidden from property grids by Browsable(false) but still offered by code
		/// completion. Any integer, negative ones included, is forwarded to SetValue.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(ColumnBase), "SortIndex")]
		public System.Int32 SortIndex {
			get { return GetValue<System.Int32>(ColumnBase.SortIndexProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.SortIndexProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin, also Browsable(false).
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(ColumnBase), "SortIndex")]
		public MarkupExtension SortIndex_Source {
			get { return GetSource_(ColumnBase.SortIndexProperty); }
			set { SetSource(ColumnBase.SortIndexProperty, value); }
		}
		/// <summary>
		/// ColumnSortMode taken from the DevExpress.XtraGrid namespace, written out in full like
		/// every other type here.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "SortMode")]
		public DevExpress.XtraGrid.ColumnSortMode SortMode {
			get { return GetValue<DevExpress.XtraGrid.ColumnSortMode>(ColumnBase.SortModeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.SortModeProperty, value); }
		}
		/// <summary>
		/// Extension twin for SortModeProperty.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "SortMode")]
		public MarkupExtension SortMode_Source {
			get { return GetSource_(ColumnBase.SortModeProperty); }
			set { SetSource(ColumnBase.SortModeProperty, value); }
		}
		/// <summary>
		/// DevExpress.Data.ColumnSortOrder, hidden from property grids. This is distinct from the
		/// ListSortDirection used by DefaultSortOrder.
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(ColumnBase), "SortOrder")]
		public DevExpress.Data.ColumnSortOrder SortOrder {
			get { return GetValue<DevExpress.Data.ColumnSortOrder>(ColumnBase.SortOrderProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.SortOrderProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin, also Browsable(false).
		/// </summary>
		[Browsable(false), DXTypedStyleDescription(typeof(ColumnBase), "SortOrder")]
		public MarkupExtension SortOrder_Source {
			get { return GetSource_(ColumnBase.SortOrderProperty); }
			set { SetSource(ColumnBase.SortOrderProperty, value); }
		}
		/// <summary>
		/// Bool under Options Behavior, alongside AllowFocus.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "TabStop"), Category("Options Behavior")]
		public System.Boolean TabStop {
			get { return GetValue<System.Boolean>(ColumnBase.TabStopProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.TabStopProperty, value); }
		}
		/// <summary>
		/// Extension twin for TabStopProperty.
		/// </summary>
		[Category("Options Behavior"), DXTypedStyleDescription(typeof(ColumnBase), "TabStop")]
		public MarkupExtension TabStop_Source {
			get { return GetSource_(ColumnBase.TabStopProperty); }
			set { SetSource(ColumnBase.TabStopProperty, value); }
		}
		/// <summary>
		/// Style for total summary content, separate from the print-time PrintTotalSummaryStyle.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "TotalSummaryContentStyle")]
		public System.Windows.Style TotalSummaryContentStyle {
			get { return GetValue<System.Windows.Style>(ColumnBase.TotalSummaryContentStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.TotalSummaryContentStyleProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for TotalSummaryContentStyleProperty.
		/// </summary>
		[Category("Appearance "), DXTypedStyleDescription(typeof(ColumnBase), "TotalSummaryContentStyle")]
		public MarkupExtension TotalSummaryContentStyle_Source {
			get { return GetSource_(ColumnBase.TotalSummaryContentStyleProperty); }
			set { SetSource(ColumnBase.TotalSummaryContentStyleProperty, value); }
		}
		/// <summary>
		/// String expression under Data. It sits with UnboundType and AllowUnboundExpressionEditor,
		/// and this class does not validate the expression or check it against UnboundType.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "UnboundExpression")]
		public System.String UnboundExpression {
			get { return GetValue<System.String>(ColumnBase.UnboundExpressionProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.UnboundExpressionProperty, value); }
		}
		/// <summary>
		/// Extension twin for UnboundExpressionProperty.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "UnboundExpression")]
		public MarkupExtension UnboundExpression_Source {
			get { return GetSource_(ColumnBase.UnboundExpressionProperty); }
			set { SetSource(ColumnBase.UnboundExpressionProperty, value); }
		}
		/// <summary>
		/// UnboundColumnType enum from DevExpress.Data, under Data.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "UnboundType")]
		public DevExpress.Data.UnboundColumnType UnboundType {
			get { return GetValue<DevExpress.Data.UnboundColumnType>(ColumnBase.UnboundTypeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.UnboundTypeProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for UnboundTypeProperty.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(ColumnBase), "UnboundType")]
		public MarkupExtension UnboundType_Source {
			get { return GetSource_(ColumnBase.UnboundTypeProperty); }
			set { SetSource(ColumnBase.UnboundTypeProperty, value); }
		}
		/// <summary>
		/// HeaderPresenterType enum with no Category, read and written by the same GetValue and
		/// SetValue pattern as the rest.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "HeaderPresenterType")]
		public DevExpress.Xpf.Grid.HeaderPresenterType HeaderPresenterType {
			get { return GetValue<DevExpress.Xpf.Grid.HeaderPresenterType>(ColumnBase.HeaderPresenterTypeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.HeaderPresenterTypeProperty, value); }
		}
		/// <summary>
		/// Extension twin for HeaderPresenterTypeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "HeaderPresenterType")]
		public MarkupExtension HeaderPresenterType_Source {
			get { return GetSource_(ColumnBase.HeaderPresenterTypeProperty); }
			set { SetSource(ColumnBase.HeaderPresenterTypeProperty, value); }
		}
		/// <summary>
		/// Uncategorised Int32. Any integer is forwarded unchanged, as with SortIndex and
		/// EditFormVisibleIndex.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "NavigationIndex")]
		public System.Int32 NavigationIndex {
			get { return GetValue<System.Int32>(ColumnBase.NavigationIndexProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.NavigationIndexProperty, value); }
		}
		/// <summary>
		/// MarkupExtension twin for NavigationIndexProperty, the last pair in the class.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "NavigationIndex")]
		public MarkupExtension NavigationIndex_Source {
			get { return GetSource_(ColumnBase.NavigationIndexProperty); }
			set { SetSource(ColumnBase.NavigationIndexProperty, value); }
		}
	}
}
