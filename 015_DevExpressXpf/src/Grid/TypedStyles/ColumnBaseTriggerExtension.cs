/*
 * Exposes ColumnBase dependency properties as ordinary typed CLR properties on a column trigger
 * extension, so values can be read and assigned by name with compile-time types instead of through
 * raw dependency-property lookups. Each property is a pass-through that keeps no state of its own.
 * Its getter calls the inherited GetValue<T> with the matching ColumnBase dependency property and
 * typeof(ColumnBase). Its setter hands the same dependency property and the incoming value to the
 * inherited SetValue, so any storage, lookup or application of values is handled by
 * BaseColumnTriggerExtension. The attributes only describe members: DXTypedStyleDescription pairs
 * each one with ColumnBase and a member name, while Category, Browsable and EditorBrowsable decide
 * how designers and code completion list it.
 */
using System;
using DevExpress.Xpf.Grid;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;
using DevExpress.Xpf.Core;
using DevExpress.Data;
using System.Windows.Controls;
using DevExpress.XtraGrid;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.Editors.Filtering;
using DevExpress.Utils;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Data.Filtering.Helpers;
using DevExpress.Xpf.Core.ConditionalFormatting;
using DevExpress.Data.Filtering;
using DevExpress.Xpf.PivotGrid.FieldList;

namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// To add a member, repeat the same shape as the ones below. Both accessors must name the same
	/// ColumnBase dependency property, or a value written through the property would be read back
	/// from a different one. The type argument given to GetValue sets the type the getter returns,
	/// so it has to match the declared property type. The DXTypedStyleDescription name string
	/// matches the property name on every member here.
	/// </summary>
	public class ColumnBaseTriggerExtension : BaseColumnTriggerExtension {
		/// <summary>
		/// A plain bool, unlike the DefaultBoolean and Nullable&lt;bool&gt; members that follow, so
		/// through this wrapper the value can only be true or false. There is no unset state to
		/// express here.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowAutoFilter")]
		[Category("Options Filter")]
		public bool AllowAutoFilter {
			get { return GetValue<bool>(ColumnBase.AllowAutoFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowAutoFilterProperty, value); }
		}
		/// <summary>
		/// Typed as Nullable&lt;bool&gt;, so the getter can return null as well as true or false.
		/// Assigning null passes null on to SetValue unchanged. Every Nullable&lt;...&gt; member in
		/// this class behaves the same way.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowCellMerge")]
		[Category("Options Layout")]
		public System.Nullable<bool> AllowCellMerge {
			get { return GetValue<System.Nullable<bool>>(ColumnBase.AllowCellMergeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowCellMergeProperty, value); }
		}
		/// <summary>
		/// DefaultBoolean has three values (True, False, Default) rather than two. The getter
		/// returns whichever one is stored, and nothing here folds Default into true or false.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowColumnFiltering")]
		[Category("Options Filter")]
		public DefaultBoolean AllowColumnFiltering {
			get { return GetValue<DefaultBoolean>(ColumnBase.AllowColumnFilteringProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowColumnFilteringProperty, value); }
		}
			/// <summary>
			/// Carries no Category attribute. Property grids that group by CategoryAttribute
			/// therefore place this member in their default group, not next to the filter or layout
			/// options around it.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "AllowConditionalFormattingMenu")]
		public System.Nullable<bool> AllowConditionalFormattingMenu {
			get { return GetValue<System.Nullable<bool>>(ColumnBase.AllowConditionalFormattingMenuProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowConditionalFormattingMenuProperty, value); }
		}
		/// <summary>
		/// The property and its enum type share the name AllowedAnyOfFilters. Inside
		/// Nullable&lt;...&gt; and the GetValue type argument the name is in a type context, so it
		/// resolves to the enum and the declaration compiles. Null or an enum value may be
		/// assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedAnyOfFilters")]
		[Category("Options Filter")]
		public System.Nullable<AllowedAnyOfFilters> AllowedAnyOfFilters {
			get { return GetValue<System.Nullable<AllowedAnyOfFilters>>(ColumnBase.AllowedAnyOfFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedAnyOfFiltersProperty, value); }
		}
		/// <summary>
		/// Follows the same Nullable&lt;enum&gt; shape as AllowedAnyOfFilters, with the type and
		/// the property sharing one name. It accepts either null or a member of its enum.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedBetweenFilters")]
		[Category("Options Filter")]
		public System.Nullable<AllowedBetweenFilters> AllowedBetweenFilters {
			get { return GetValue<System.Nullable<AllowedBetweenFilters>>(ColumnBase.AllowedBetweenFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedBetweenFiltersProperty, value); }
		}
		/// <summary>
		/// Same Nullable&lt;enum&gt; pattern as the other Allowed*Filters members. Null is passed
		/// to SetValue just like an enum value.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedBinaryFilters")]
		[Category("Options Filter")]
		public System.Nullable<AllowedBinaryFilters> AllowedBinaryFilters {
			get { return GetValue<System.Nullable<AllowedBinaryFilters>>(ColumnBase.AllowedBinaryFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedBinaryFiltersProperty, value); }
		}
			/// <summary>
			/// Another Nullable&lt;enum&gt; filter member with a name shared between the type and
			/// the property. It sits in the same "Options Filter" category as its siblings.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "AllowedDateTimeFilters")]
		[Category("Options Filter")]
		public System.Nullable<AllowedDateTimeFilters> AllowedDateTimeFilters {
			get { return GetValue<System.Nullable<AllowedDateTimeFilters>>(ColumnBase.AllowedDateTimeFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedDateTimeFiltersProperty, value); }
		}
		/// <summary>
		/// A DefaultBoolean, while ReadOnly further down is a plain bool backed by its own
		/// dependency property. Nothing in this class links the two, so setting one leaves the
		/// other unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowEditing")]
		[Category("Editing")]
		public DefaultBoolean AllowEditing {
			get { return GetValue<DefaultBoolean>(ColumnBase.AllowEditingProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowEditingProperty, value); }
		}
			/// <summary>
			/// A non-nullable enum, unlike AllowedTotalSummaries just below. The getter always
			/// yields an enum value and null cannot be assigned. There is no Category attribute.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "AllowedSortOrders")]
		public AllowedSortOrders AllowedSortOrders {
			get { return GetValue<AllowedSortOrders>(ColumnBase.AllowedSortOrdersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedSortOrdersProperty, value); }
		}
		/// <summary>
		/// Nullable&lt;AllowedTotalSummaries&gt; in the "Data" category. It is grouped by designers
		/// with FieldName, UnboundExpression and the other data members.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedTotalSummaries")]
		[Category("Data")]
		public System.Nullable<AllowedTotalSummaries> AllowedTotalSummaries {
			get { return GetValue<System.Nullable<AllowedTotalSummaries>>(ColumnBase.AllowedTotalSummariesProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedTotalSummariesProperty, value); }
		}
		/// <summary>
		/// Nullable&lt;AllowedUnaryFilters&gt;, the last of the Allowed*Filters group. It has the
		/// same null-or-enum contract as the others.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowedUnaryFilters")]
		[Category("Options Filter")]
		public System.Nullable<AllowedUnaryFilters> AllowedUnaryFilters {
			get { return GetValue<System.Nullable<AllowedUnaryFilters>>(ColumnBase.AllowedUnaryFiltersProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowedUnaryFiltersProperty, value); }
		}
		/// <summary>
		/// A plain bool in "Options Behavior". TabStop is the only other member sharing that
		/// category, and each of the two writes its own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowFocus")]
		[Category("Options Behavior")]
		public bool AllowFocus {
			get { return GetValue<bool>(ColumnBase.AllowFocusProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowFocusProperty, value); }
		}
		/// <summary>
		/// A bool with no Category attribute. It is listed in the designer's default group.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowIncrementalSearch")]
		public bool AllowIncrementalSearch {
			get { return GetValue<bool>(ColumnBase.AllowIncrementalSearchProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowIncrementalSearchProperty, value); }
		}
			/// <summary>
			/// A DefaultBoolean with no Category attribute. Its value is returned exactly as
			/// stored, including Default.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "AllowSearchPanel")]
		public DefaultBoolean AllowSearchPanel {
			get { return GetValue<DefaultBoolean>(ColumnBase.AllowSearchPanelProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowSearchPanelProperty, value); }
		}
		/// <summary>
		/// A DefaultBoolean filed under "Layout". ActualAllowSorting, further down, reads a
		/// separate dependency property and is typed as plain bool.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowSorting")]
		[Category("Layout")]
		public DefaultBoolean AllowSorting {
			get { return GetValue<DefaultBoolean>(ColumnBase.AllowSortingProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowSortingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ColumnBase), "AllowUnboundExpressionEditor")]
		[Category("Data")]
		public bool AllowUnboundExpressionEditor {
			get { return GetValue<bool>(ColumnBase.AllowUnboundExpressionEditorProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AllowUnboundExpressionEditorProperty, value); }
		}
		/// <summary>
		/// Hidden twice over. EditorBrowsable(Never) keeps it out of code completion and
		/// Browsable(false) keeps it out of property grids. It is still a public member that reads
		/// and writes ColumnBase.AutoFilterConditionProperty like any other.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterCondition")]
		[Category("Options Filter")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public AutoFilterCondition AutoFilterCondition {
			get { return GetValue<AutoFilterCondition>(ColumnBase.AutoFilterConditionProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterConditionProperty, value); }
		}
			/// <summary>
			/// Nullable&lt;ClauseType&gt;, whereas AutoFilterCondition above is a non-nullable
			/// enum. This one can carry null through both accessors.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterCriteria")]
		[Category("Options Filter")]
		public System.Nullable<ClauseType> AutoFilterCriteria {
			get { return GetValue<System.Nullable<ClauseType>>(ColumnBase.AutoFilterCriteriaProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterCriteriaProperty, value); }
		}
			/// <summary>
			/// The category text "Appearance " ends in a space, and every appearance member in this
			/// class uses that exact string. Designers group by exact category text, so a new
			/// member must copy the string, space included, to land in the same group.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterRowCellStyle")]
		[Category("Appearance ")]
		public Style AutoFilterRowCellStyle {
			get { return GetValue<Style>(ColumnBase.AutoFilterRowCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterRowCellStyleProperty, value); }
		}
			/// <summary>
			/// Typed as ControlTemplate, whereas CellTemplate takes a DataTemplate. These are
			/// separate WPF classes, so a DataTemplate cannot be assigned here, and the getter's
			/// type argument must stay ControlTemplate.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterRowDisplayTemplate")]
		[Category("Appearance ")]
		public ControlTemplate AutoFilterRowDisplayTemplate {
			get { return GetValue<ControlTemplate>(ColumnBase.AutoFilterRowDisplayTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterRowDisplayTemplateProperty, value); }
		}
		/// <summary>
		/// The edit-mode counterpart of AutoFilterRowDisplayTemplate. It is backed by its own
		/// dependency property, so setting one template leaves the other as it was.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterRowEditTemplate")]
		[Category("Appearance ")]
		public ControlTemplate AutoFilterRowEditTemplate {
			get { return GetValue<ControlTemplate>(ColumnBase.AutoFilterRowEditTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterRowEditTemplateProperty, value); }
		}
		/// <summary>
		/// Typed object and hidden from property grids. Any value, null included, reaches SetValue,
		/// and the getter returns it as object, so callers must cast it to the column's value type
		/// themselves.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "AutoFilterValue")]
		[Category("Options Filter")]
		[Browsable(false)]
		public object AutoFilterValue {
			get { return GetValue<object>(ColumnBase.AutoFilterValueProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.AutoFilterValueProperty, value); }
		}
			/// <summary>
			/// One of three members in the "BestFit" category. Each reads and writes its own
			/// dependency property independently of the other two.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "BestFitArea")]
		[Category("BestFit")]
		public BestFitArea BestFitArea {
			get { return GetValue<BestFitArea>(ColumnBase.BestFitAreaProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.BestFitAreaProperty, value); }
		}
			/// <summary>
			/// A plain int that this wrapper never range-checks. For example, assigning 0 or -5
			/// hands exactly 0 or -5 to SetValue.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "BestFitMaxRowCount")]
		[Category("BestFit")]
		public int BestFitMaxRowCount {
			get { return GetValue<int>(ColumnBase.BestFitMaxRowCountProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.BestFitMaxRowCountProperty, value); }
		}
			/// <summary>
			/// An enum in the "BestFit" group. The value assigned here is not checked against
			/// BestFitArea or BestFitMaxRowCount.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "BestFitMode")]
		[Category("BestFit")]
		public BestFitMode BestFitMode {
			get { return GetValue<BestFitMode>(ColumnBase.BestFitModeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.BestFitModeProperty, value); }
		}
		/// <summary>
		/// Writes CellStyleProperty only. ActualCellStyle further down is a separate dependency
		/// property and is not updated by this setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "CellStyle")]
		[Category("Appearance ")]
		public Style CellStyle {
			get { return GetValue<Style>(ColumnBase.CellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CellStyleProperty, value); }
		}
		/// <summary>
		/// A DataTemplate, paired with CellTemplateSelector below. The template and the selector
		/// are separate dependency properties, so assigning one does not clear the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "CellTemplate")]
		[Category("Appearance ")]
		public DataTemplate CellTemplate {
			get { return GetValue<DataTemplate>(ColumnBase.CellTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CellTemplateProperty, value); }
		}
		/// <summary>
		/// A DataTemplateSelector reference. Null passes through to SetValue like any other
		/// reference.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "CellTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector CellTemplateSelector {
			get { return GetValue<DataTemplateSelector>(ColumnBase.CellTemplateSelectorProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CellTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Typed object, so the caption can be a string or any other content object.
		/// ActualColumnChooserHeaderCaption reads a different dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ColumnChooserHeaderCaption")]
		[Category("Data")]
		public object ColumnChooserHeaderCaption {
			get { return GetValue<object>(ColumnBase.ColumnChooserHeaderCaptionProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ColumnChooserHeaderCaptionProperty, value); }
		}
			/// <summary>
			/// An enum under "Options Filter". The getter returns it through
			/// GetValue&lt;ColumnFilterMode&gt; without conversion.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ColumnFilterMode")]
		[Category("Options Filter")]
		public ColumnFilterMode ColumnFilterMode {
			get { return GetValue<ColumnFilterMode>(ColumnBase.ColumnFilterModeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ColumnFilterModeProperty, value); }
		}
		/// <summary>
		/// A plain int with no bounds check here. Zero or negative counts are forwarded to SetValue
		/// as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ColumnFilterPopupMaxRecordsCount")]
		[Category("Options Filter")]
		public int ColumnFilterPopupMaxRecordsCount {
			get { return GetValue<int>(ColumnBase.ColumnFilterPopupMaxRecordsCountProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ColumnFilterPopupMaxRecordsCountProperty, value); }
		}
		/// <summary>
		/// A Style in the "Appearance " group. ActualColumnHeaderContentStyle further down is a
		/// distinct dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ColumnHeaderContentStyle")]
		[Category("Appearance ")]
		public Style ColumnHeaderContentStyle {
			get { return GetValue<Style>(ColumnBase.ColumnHeaderContentStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ColumnHeaderContentStyleProperty, value); }
		}
			/// <summary>
			/// A bool with no Category attribute. It is listed in the designer's default group.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "CopyValueAsDisplayText")]
		public bool CopyValueAsDisplayText {
			get { return GetValue<bool>(ColumnBase.CopyValueAsDisplayTextProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CopyValueAsDisplayTextProperty, value); }
		}
			/// <summary>
			/// A DataTemplate under "Options Filter" rather than "Appearance ". Designers therefore
			/// show it with the filter members.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "CustomColumnFilterPopupTemplate")]
		[Category("Options Filter")]
		public DataTemplate CustomColumnFilterPopupTemplate {
			get { return GetValue<DataTemplate>(ColumnBase.CustomColumnFilterPopupTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.CustomColumnFilterPopupTemplateProperty, value); }
		}
		/// <summary>
		/// Uses System.ComponentModel.ListSortDirection (Ascending, Descending), whereas SortOrder
		/// below uses ColumnSortOrder. The two enums are distinct types, so a value from one cannot
		/// be assigned to the other without conversion.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "DefaultSortOrder")]
		public ListSortDirection DefaultSortOrder {
			get { return GetValue<ListSortDirection>(ColumnBase.DefaultSortOrderProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.DefaultSortOrderProperty, value); }
		}
		/// <summary>
		/// A ControlTemplate in the "Editing" category, alongside EditTemplate and EditSettings.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "DisplayTemplate")]
		[Category("Editing")]
		public ControlTemplate DisplayTemplate {
			get { return GetValue<ControlTemplate>(ColumnBase.DisplayTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.DisplayTemplateProperty, value); }
		}
		/// <summary>
		/// The EditForm* members carry no Category attribute, so designers list them outside the
		/// named groups. This caption is typed object and may hold any content, including null.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormCaption")]
		public object EditFormCaption {
			get { return GetValue<object>(ColumnBase.EditFormCaptionProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormCaptionProperty, value); }
		}
			/// <summary>
			/// Nullable&lt;int&gt;, so both null and any int are accepted. No lower bound is
			/// enforced here; assigning 0 or -1 passes 0 or -1 to SetValue as written.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "EditFormColumnSpan")]
		public System.Nullable<int> EditFormColumnSpan {
			get { return GetValue<System.Nullable<int>>(ColumnBase.EditFormColumnSpanProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormColumnSpanProperty, value); }
		}
		/// <summary>
		/// Same Nullable&lt;int&gt; contract as EditFormColumnSpan. Null and unchecked integers
		/// both reach SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormRowSpan")]
		public System.Nullable<int> EditFormRowSpan {
			get { return GetValue<System.Nullable<int>>(ColumnBase.EditFormRowSpanProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormRowSpanProperty, value); }
		}
		/// <summary>
		/// A plain bool among the EditForm* members. It has only two states, unlike the nullable
		/// EditFormVisible.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormStartNewRow")]
		public bool EditFormStartNewRow {
			get { return GetValue<bool>(ColumnBase.EditFormStartNewRowProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormStartNewRowProperty, value); }
		}
			/// <summary>
			/// A DataTemplate, unlike the ControlTemplate-typed DisplayTemplate and EditTemplate.
			/// The kind of template must match the type declared here.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "EditFormTemplate")]
		public DataTemplate EditFormTemplate {
			get { return GetValue<DataTemplate>(ColumnBase.EditFormTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormTemplateProperty, value); }
		}
		/// <summary>
		/// Nullable&lt;bool&gt;, so it can report null in addition to true and false. The nullable
		/// type is what separates it from EditFormStartNewRow.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormVisible")]
		public System.Nullable<bool> EditFormVisible {
			get { return GetValue<System.Nullable<bool>>(ColumnBase.EditFormVisibleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormVisibleProperty, value); }
		}
		/// <summary>
		/// A plain int, not nullable like the span members above. The getter therefore always
		/// yields a number and never null.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditFormVisibleIndex")]
		public int EditFormVisibleIndex {
			get { return GetValue<int>(ColumnBase.EditFormVisibleIndexProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditFormVisibleIndexProperty, value); }
		}
		/// <summary>
		/// Typed as the BaseEditSettings base class, so any derived settings object, or null, can
		/// be assigned. The getter hands back whatever is stored as BaseEditSettings.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "EditSettings")]
		[Category("Editing")]
		public BaseEditSettings EditSettings {
			get { return GetValue<BaseEditSettings>(ColumnBase.EditSettingsProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditSettingsProperty, value); }
		}
			/// <summary>
			/// The third "Editing" template member. Like DisplayTemplate it is typed
			/// ControlTemplate.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "EditTemplate")]
		[Category("Editing")]
		public ControlTemplate EditTemplate {
			get { return GetValue<ControlTemplate>(ColumnBase.EditTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.EditTemplateProperty, value); }
		}
		/// <summary>
		/// A string that this wrapper never checks. Null, an empty string or any other text is
		/// passed straight to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "FieldName")]
		[Category("Data")]
		public string FieldName {
			get { return GetValue<string>(ColumnBase.FieldNameProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.FieldNameProperty, value); }
		}
		/// <summary>
		/// A DataTemplate in the "Appearance " group.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "FilterEditorHeaderTemplate")]
		[Category("Appearance ")]
		public DataTemplate FilterEditorHeaderTemplate {
			get { return GetValue<DataTemplate>(ColumnBase.FilterEditorHeaderTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.FilterEditorHeaderTemplateProperty, value); }
		}
		/// <summary>
		/// An enum under "Options Filter". It is independent of ColumnFilterMode above, which has
		/// its own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "FilterPopupMode")]
		[Category("Options Filter")]
		public FilterPopupMode FilterPopupMode {
			get { return GetValue<FilterPopupMode>(ColumnBase.FilterPopupModeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.FilterPopupModeProperty, value); }
		}
		/// <summary>
		/// Template and selector are exposed as separate members.
		/// HeaderCustomizationAreaTemplateSelector below and its Actual* counterpart each write
		/// their own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "HeaderCustomizationAreaTemplate")]
		[Category("Appearance ")]
		public DataTemplate HeaderCustomizationAreaTemplate {
			get { return GetValue<DataTemplate>(ColumnBase.HeaderCustomizationAreaTemplateProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.HeaderCustomizationAreaTemplateProperty, value); }
		}
		/// <summary>
		/// A DataTemplateSelector. ActualHeaderCustomizationAreaTemplateSelector further down reads
		/// a different dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "HeaderCustomizationAreaTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector HeaderCustomizationAreaTemplateSelector {
			get { return GetValue<DataTemplateSelector>(ColumnBase.HeaderCustomizationAreaTemplateSelectorProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.HeaderCustomizationAreaTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// A bool under "Options Filter", separate from ImmediateUpdateColumnFilter below.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ImmediateUpdateAutoFilter")]
		[Category("Options Filter")]
		public bool ImmediateUpdateAutoFilter {
			get { return GetValue<bool>(ColumnBase.ImmediateUpdateAutoFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ImmediateUpdateAutoFilterProperty, value); }
		}
		/// <summary>
		/// A bool under "Options Filter". Each of the two ImmediateUpdate* members writes only its
		/// own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ImmediateUpdateColumnFilter")]
		[Category("Options Filter")]
		public bool ImmediateUpdateColumnFilter {
			get { return GetValue<bool>(ColumnBase.ImmediateUpdateColumnFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ImmediateUpdateColumnFilterProperty, value); }
		}
		/// <summary>
		/// A plain bool in the "Data" category.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "IsSmart")]
		[Category("Data")]
		public bool IsSmart {
			get { return GetValue<bool>(ColumnBase.IsSmartProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.IsSmartProperty, value); }
		}
		/// <summary>
		/// A Style in the "Appearance " group. ActualNewItemRowCellStyle is its separately stored
		/// Actual* counterpart.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "NewItemRowCellStyle")]
		[Category("Appearance ")]
		public Style NewItemRowCellStyle {
			get { return GetValue<Style>(ColumnBase.NewItemRowCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.NewItemRowCellStyleProperty, value); }
		}
			/// <summary>
			/// The print styles use the category "Appearance Print", which has no trailing space
			/// and differs from "Appearance ". Designers therefore list them as a separate group.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "PrintCellStyle")]
		[Category("Appearance Print")]
		public Style PrintCellStyle {
			get { return GetValue<Style>(ColumnBase.PrintCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.PrintCellStyleProperty, value); }
		}
			/// <summary>
			/// A Style in "Appearance Print". ActualPrintColumnHeaderStyle further down reads a
			/// different dependency property.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "PrintColumnHeaderStyle")]
		[Category("Appearance Print")]
		public Style PrintColumnHeaderStyle {
			get { return GetValue<Style>(ColumnBase.PrintColumnHeaderStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.PrintColumnHeaderStyleProperty, value); }
		}
			/// <summary>
			/// The last of the three non-Actual print styles. It is grouped under "Appearance
			/// Print" like the others.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "PrintTotalSummaryStyle")]
		[Category("Appearance Print")]
		public Style PrintTotalSummaryStyle {
			get { return GetValue<Style>(ColumnBase.PrintTotalSummaryStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.PrintTotalSummaryStyleProperty, value); }
		}
		/// <summary>
		/// A plain bool in "Editing", independent of the DefaultBoolean AllowEditing above.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ReadOnly")]
		[Category("Editing")]
		public bool ReadOnly {
			get { return GetValue<bool>(ColumnBase.ReadOnlyProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ReadOnlyProperty, value); }
		}
			/// <summary>
			/// A bool with no Category attribute, even though its name ties it to column filtering.
			/// Designers show it in their default group.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "RoundDateTimeForColumnFilter")]
		public bool RoundDateTimeForColumnFilter {
			get { return GetValue<bool>(ColumnBase.RoundDateTimeForColumnFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.RoundDateTimeForColumnFilterProperty, value); }
		}
			/// <summary>
			/// A DefaultBoolean, so Default can be stored and returned alongside True and False.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ShowAllTableValuesInCheckedFilterPopup")]
		[Category("Options Filter")]
		public DefaultBoolean ShowAllTableValuesInCheckedFilterPopup {
			get { return GetValue<DefaultBoolean>(ColumnBase.ShowAllTableValuesInCheckedFilterPopupProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowAllTableValuesInCheckedFilterPopupProperty, value); }
		}
		/// <summary>
		/// Same DefaultBoolean shape as ShowAllTableValuesInCheckedFilterPopup, but backed by its
		/// own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ShowAllTableValuesInFilterPopup")]
		[Category("Options Filter")]
		public DefaultBoolean ShowAllTableValuesInFilterPopup {
			get { return GetValue<DefaultBoolean>(ColumnBase.ShowAllTableValuesInFilterPopupProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowAllTableValuesInFilterPopupProperty, value); }
		}
		/// <summary>
		/// Nullable&lt;bool&gt; under "Options Filter". Null is accepted and returned as is.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ShowCriteriaInAutoFilterRow")]
		[Category("Options Filter")]
		public System.Nullable<bool> ShowCriteriaInAutoFilterRow {
			get { return GetValue<System.Nullable<bool>>(ColumnBase.ShowCriteriaInAutoFilterRowProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowCriteriaInAutoFilterRowProperty, value); }
		}
			/// <summary>
			/// A plain bool under "Options Filter".
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ShowEmptyDateFilter")]
		[Category("Options Filter")]
		public bool ShowEmptyDateFilter {
			get { return GetValue<bool>(ColumnBase.ShowEmptyDateFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowEmptyDateFilterProperty, value); }
		}
			/// <summary>
			/// The only member in this class with the category "Options Column".
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ShowInColumnChooser")]
		[Category("Options Column")]
		public bool ShowInColumnChooser {
			get { return GetValue<bool>(ColumnBase.ShowInColumnChooserProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowInColumnChooserProperty, value); }
		}
			/// <summary>
			/// A DefaultBoolean filed under "Layout". ActualShowValidationAttributeErrors further
			/// down is a plain bool with its own dependency property.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ShowValidationAttributeErrors")]
		[Category("Layout")]
		public DefaultBoolean ShowValidationAttributeErrors {
			get { return GetValue<DefaultBoolean>(ColumnBase.ShowValidationAttributeErrorsProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ShowValidationAttributeErrorsProperty, value); }
		}
			/// <summary>
			/// A string with no Category attribute. Like FieldName, it is passed unchecked, so null
			/// and empty strings reach SetValue.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "SortFieldName")]
		public string SortFieldName {
			get { return GetValue<string>(ColumnBase.SortFieldNameProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.SortFieldNameProperty, value); }
		}
		/// <summary>
		/// An int hidden from property grids by Browsable(false). No range check is done here, so
		/// negative values pass through.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "SortIndex")]
		[Browsable(false)]
		public int SortIndex {
			get { return GetValue<int>(ColumnBase.SortIndexProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.SortIndexProperty, value); }
		}
		/// <summary>
		/// A ColumnSortMode enum in the "Data" category.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "SortMode")]
		[Category("Data")]
		public ColumnSortMode SortMode {
			get { return GetValue<ColumnSortMode>(ColumnBase.SortModeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.SortModeProperty, value); }
		}
		/// <summary>
		/// A ColumnSortOrder hidden from property grids. This is a different enum type from
		/// DefaultSortOrder's ListSortDirection.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "SortOrder")]
		[Browsable(false)]
		public ColumnSortOrder SortOrder {
			get { return GetValue<ColumnSortOrder>(ColumnBase.SortOrderProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.SortOrderProperty, value); }
		}
		/// <summary>
		/// A bool in "Options Behavior", paired by category with AllowFocus.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "TabStop")]
		[Category("Options Behavior")]
		public bool TabStop {
			get { return GetValue<bool>(ColumnBase.TabStopProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.TabStopProperty, value); }
		}
		/// <summary>
		/// A Style in the "Appearance " group. ActualTotalSummaryContentStyle is separately stored.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "TotalSummaryContentStyle")]
		[Category("Appearance ")]
		public Style TotalSummaryContentStyle {
			get { return GetValue<Style>(ColumnBase.TotalSummaryContentStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.TotalSummaryContentStyleProperty, value); }
		}
		/// <summary>
		/// A string in "Data". The text is forwarded without parsing or validation.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "UnboundExpression")]
		[Category("Data")]
		public string UnboundExpression {
			get { return GetValue<string>(ColumnBase.UnboundExpressionProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.UnboundExpressionProperty, value); }
		}
		/// <summary>
		/// An UnboundColumnType enum in "Data". It is set independently of UnboundExpression above.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "UnboundType")]
		[Category("Data")]
		public UnboundColumnType UnboundType {
			get { return GetValue<UnboundColumnType>(ColumnBase.UnboundTypeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.UnboundTypeProperty, value); }
		}
		/// <summary>
		/// An enum with no Category attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "HeaderPresenterType")]
		public HeaderPresenterType HeaderPresenterType {
			get { return GetValue<HeaderPresenterType>(ColumnBase.HeaderPresenterTypeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.HeaderPresenterTypeProperty, value); }
		}
		/// <summary>
		/// An int with no Category attribute. It is not range-checked, like the other int members.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "NavigationIndex")]
		public int NavigationIndex {
			get { return GetValue<int>(ColumnBase.NavigationIndexProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.NavigationIndexProperty, value); }
		}
			/// <summary>
			/// The Actual* members begin here. Each one reads and writes its own ColumnBase
			/// Actual*Property with the same GetValue/SetValue pattern, separate from any
			/// non-Actual member of the same base name. This one is a double; NaN, infinity and
			/// negative values are all forwarded unchanged.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ActualAdditionalRowDataWidth")]
		public double ActualAdditionalRowDataWidth {
			get { return GetValue<double>(ColumnBase.ActualAdditionalRowDataWidthProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualAdditionalRowDataWidthProperty, value); }
		}
			/// <summary>
			/// A plain bool hidden from property grids. It matches the type of AllowAutoFilter but
			/// uses a different dependency property.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ActualAllowAutoFilter")]
		[Category("Options Filter")]
		[Browsable(false)]
		public bool ActualAllowAutoFilter {
			get { return GetValue<bool>(ColumnBase.ActualAllowAutoFilterProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualAllowAutoFilterProperty, value); }
		}
			/// <summary>
			/// A plain bool, even though AllowColumnFiltering is a DefaultBoolean. This pair does
			/// not share a type, so values cannot be copied between them directly.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ActualAllowColumnFiltering")]
		[Browsable(false)]
		public bool ActualAllowColumnFiltering {
			get { return GetValue<bool>(ColumnBase.ActualAllowColumnFilteringProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualAllowColumnFilteringProperty, value); }
		}
		/// <summary>
		/// A bool hidden from property grids. Unlike most Actual* members, it has no non-Actual
		/// counterpart in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualAllowFilterEditor")]
		[Browsable(false)]
		public bool ActualAllowFilterEditor {
			get { return GetValue<bool>(ColumnBase.ActualAllowFilterEditorProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualAllowFilterEditorProperty, value); }
		}
		/// <summary>
		/// A plain bool, whereas AllowSorting is a DefaultBoolean. Each reads its own dependency
		/// property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualAllowSorting")]
		public bool ActualAllowSorting {
			get { return GetValue<bool>(ColumnBase.ActualAllowSortingProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualAllowSortingProperty, value); }
		}
		/// <summary>
		/// A Style that reads ActualAutoFilterRowCellStyleProperty. It is not derived here from
		/// AutoFilterRowCellStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualAutoFilterRowCellStyle")]
		public Style ActualAutoFilterRowCellStyle {
			get { return GetValue<Style>(ColumnBase.ActualAutoFilterRowCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualAutoFilterRowCellStyleProperty, value); }
		}
		/// <summary>
		/// Separate from CellStyle above. Assigning one does not update the other through this
		/// class.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualCellStyle")]
		public Style ActualCellStyle {
			get { return GetValue<Style>(ColumnBase.ActualCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualCellStyleProperty, value); }
		}
		/// <summary>
		/// A DataTemplateSelector with its own dependency property. It is distinct from
		/// CellTemplateSelector.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualCellTemplateSelector")]
		public DataTemplateSelector ActualCellTemplateSelector {
			get { return GetValue<DataTemplateSelector>(ColumnBase.ActualCellTemplateSelectorProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualCellTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Typed object like ColumnChooserHeaderCaption, so any content, including null, passes
		/// through.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualColumnChooserHeaderCaption")]
		public object ActualColumnChooserHeaderCaption {
			get { return GetValue<object>(ColumnBase.ActualColumnChooserHeaderCaptionProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualColumnChooserHeaderCaptionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualColumnHeaderContentStyle")]
		public Style ActualColumnHeaderContentStyle {
			get { return GetValue<Style>(ColumnBase.ActualColumnHeaderContentStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualColumnHeaderContentStyleProperty, value); }
		}
		/// <summary>
		/// A double forwarded unchanged, with no rounding or clamping applied here.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualDataWidth")]
		public double ActualDataWidth {
			get { return GetValue<double>(ColumnBase.ActualDataWidthProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualDataWidthProperty, value); }
		}
		/// <summary>
		/// Typed as the BaseEditSettings base class, so any derived settings object or null can be
		/// assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualEditSettings")]
		public BaseEditSettings ActualEditSettings {
			get { return GetValue<BaseEditSettings>(ColumnBase.ActualEditSettingsProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualEditSettingsProperty, value); }
		}
		/// <summary>
		/// The Actual* counterpart of HeaderCustomizationAreaTemplateSelector, stored under its own
		/// dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualHeaderCustomizationAreaTemplateSelector")]
		public DataTemplateSelector ActualHeaderCustomizationAreaTemplateSelector {
			get { return GetValue<DataTemplateSelector>(ColumnBase.ActualHeaderCustomizationAreaTemplateSelectorProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualHeaderCustomizationAreaTemplateSelectorProperty, value); }
		}
			/// <summary>
			/// Uses WPF's System.Windows.HorizontalAlignment enum (Left, Center, Right, Stretch).
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ActualHorizontalContentAlignment")]
		public HorizontalAlignment ActualHorizontalContentAlignment {
			get { return GetValue<HorizontalAlignment>(ColumnBase.ActualHorizontalContentAlignmentProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualHorizontalContentAlignmentProperty, value); }
		}
		/// <summary>
		/// A Style with its own dependency property, separate from NewItemRowCellStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "ActualNewItemRowCellStyle")]
		public Style ActualNewItemRowCellStyle {
			get { return GetValue<Style>(ColumnBase.ActualNewItemRowCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualNewItemRowCellStyleProperty, value); }
		}
			/// <summary>
			/// Categorized "Appearance Print" like its non-Actual counterpart. It is one of only a
			/// few Actual* members that carry a Category.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ActualPrintCellStyle")]
		[Category("Appearance Print")]
		public Style ActualPrintCellStyle {
			get { return GetValue<Style>(ColumnBase.ActualPrintCellStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualPrintCellStyleProperty, value); }
		}
			[DXTypedStyleDescription(typeof(ColumnBase), "ActualPrintColumnHeaderStyle")]
		[Category("Appearance Print")]
		public Style ActualPrintColumnHeaderStyle {
			get { return GetValue<Style>(ColumnBase.ActualPrintColumnHeaderStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualPrintColumnHeaderStyleProperty, value); }
		}
			[DXTypedStyleDescription(typeof(ColumnBase), "ActualPrintTotalSummaryStyle")]
		[Category("Appearance Print")]
		public Style ActualPrintTotalSummaryStyle {
			get { return GetValue<Style>(ColumnBase.ActualPrintTotalSummaryStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualPrintTotalSummaryStyleProperty, value); }
		}
			/// <summary>
			/// A plain bool, while ShowValidationAttributeErrors is a DefaultBoolean, so the two
			/// are not interchangeable.
			/// </summary>
			[DXTypedStyleDescription(typeof(ColumnBase), "ActualShowValidationAttributeErrors")]
		public bool ActualShowValidationAttributeErrors {
			get { return GetValue<bool>(ColumnBase.ActualShowValidationAttributeErrorsProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualShowValidationAttributeErrorsProperty, value); }
		}
			[DXTypedStyleDescription(typeof(ColumnBase), "ActualTotalSummaryContentStyle")]
		public Style ActualTotalSummaryContentStyle {
			get { return GetValue<Style>(ColumnBase.ActualTotalSummaryContentStyleProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.ActualTotalSummaryContentStyleProperty, value); }
		}
		/// <summary>
		/// A System.Type, available through the System import and hidden from property grids. Any
		/// Type or null passes through.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "FieldType")]
		[Browsable(false)]
		public Type FieldType {
			get { return GetValue<Type>(ColumnBase.FieldTypeProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.FieldTypeProperty, value); }
		}
		/// <summary>
		/// A plain bool with no Category attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "HasTotalSummaries")]
		public bool HasTotalSummaries {
			get { return GetValue<bool>(ColumnBase.HasTotalSummariesProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.HasTotalSummariesProperty, value); }
		}
		/// <summary>
		/// A bool hidden from property grids by Browsable(false).
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "IsFiltered")]
		[Browsable(false)]
		public bool IsFiltered {
			get { return GetValue<bool>(ColumnBase.IsFilteredProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.IsFilteredProperty, value); }
		}
		/// <summary>
		/// IsFirst and IsLast are independent bools backed by separate dependency properties.
		/// Nothing here keeps them consistent with each other.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "IsFirst")]
		public bool IsFirst {
			get { return GetValue<bool>(ColumnBase.IsFirstProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.IsFirstProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ColumnBase), "IsLast")]
		public bool IsLast {
			get { return GetValue<bool>(ColumnBase.IsLastProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.IsLastProperty, value); }
		}
		/// <summary>
		/// A plain bool, separate from the IsSortedBySummary member that follows.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "IsSorted")]
		public bool IsSorted {
			get { return GetValue<bool>(ColumnBase.IsSortedProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.IsSortedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ColumnBase), "IsSortedBySummary")]
		public bool IsSortedBySummary {
			get { return GetValue<bool>(ColumnBase.IsSortedBySummaryProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.IsSortedBySummaryProperty, value); }
		}
		/// <summary>
		/// Typed as IList&lt;GridTotalSummaryData&gt;, so any implementing list, or null, can be
		/// assigned. The getter hands back whatever is stored through that interface.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "TotalSummaries")]
		public IList<GridTotalSummaryData> TotalSummaries {
			get { return GetValue<IList<GridTotalSummaryData>>(ColumnBase.TotalSummariesProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.TotalSummariesProperty, value); }
		}
		/// <summary>
		/// A string passed unchecked. TotalSummaryTextInfo below is a separate dependency property
		/// typed InlineCollectionInfo.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "TotalSummaryText")]
		public string TotalSummaryText {
			get { return GetValue<string>(ColumnBase.TotalSummaryTextProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.TotalSummaryTextProperty, value); }
		}
		/// <summary>
		/// The final member. Like the rest of the class, it forwards reads and writes to its own
		/// ColumnBase dependency property without adding any logic.
		/// </summary>
		[DXTypedStyleDescription(typeof(ColumnBase), "TotalSummaryTextInfo")]
		public InlineCollectionInfo TotalSummaryTextInfo {
			get { return GetValue<InlineCollectionInfo>(ColumnBase.TotalSummaryTextInfoProperty, typeof(ColumnBase)); }
			set { SetValue(ColumnBase.TotalSummaryTextInfoProperty, value); }
		}
	}
}
