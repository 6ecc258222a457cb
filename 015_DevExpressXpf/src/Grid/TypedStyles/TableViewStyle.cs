/*
 * Exposes the dependency properties and event keys reached through TableView as strongly typed CLR
 * members of a style object, so each setting gets compile-time type checking and property-grid
 * metadata. Each property comes as a pair. The plain member reads through the inherited
 * GetValue<T>, passing the TableView property key and typeof(TableView), and writes through
 * SetValue. Its _Source twin reads and writes a MarkupExtension for the same key through
 * GetSource_ and SetSource. Events forward add and remove to AddHandler and RemoveHandler with
 * TableView's event keys. The class declares no fields, so whatever these members store is held by
 * the inherited GridViewBaseStyle methods.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Media;
using System.Windows.Media.Animation;
using System.Windows.Media.Effects;
using System.Diagnostics;
using System.Windows.Markup;
using DevExpress.Utils;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Grid;

namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Derives from GridViewBaseStyle, so members shared with other grid views come from that base.
	/// This class adds only forwarders keyed on TableView. None of its accessors validates,
	/// converts or caches a value; each one passes its argument straight to an inherited method.
	/// </summary>
	public class TableViewStyle : Grid.TypedStyles.GridViewBaseStyle {
		/// <summary>
		/// Returns the same Type that every GetValue call in this class passes as its second
		/// argument. If this pointed at another view type, those arguments and the TableView
		/// property keys would have to change with it so the style and its getters still agree on
		/// one target.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TableView); }
		/// <summary>
		/// The getter asks GetValue&lt;Style&gt; for TableView.RowStyleProperty with
		/// typeof(TableView) as the owner type, and the setter hands the value to SetValue under
		/// the same key. The Category text "Appearance " ends in a space. CategoryAttribute groups
		/// by exact text, so a new member tagged "Appearance" without the space would appear as a
		/// separate group.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowStyle")]
		[Category("Appearance ")]
		public Style RowStyle { get { return GetValue<Style>(TableView.RowStyleProperty, typeof(TableView)); } set { SetValue(TableView.RowStyleProperty, value); } }
		/// <summary>
		/// Companion of RowStyle that stores a MarkupExtension, such as a Binding or a
		/// DynamicResourceExtension, for the same RowStyleProperty key through GetSource_ and
		/// SetSource instead of a concrete Style. It carries the same description and category
		/// attributes as its typed partner, so the two stay side by side in tooling.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowStyle")]
		[Category("Appearance ")]
		public MarkupExtension RowStyle_Source { get { return GetSource_(TableView.RowStyleProperty); } set { SetSource(TableView.RowStyleProperty, value); } }
		/// <summary>
		/// Typed as ControlTemplate rather than DataTemplate, so only a ControlTemplate can be
		/// assigned through this member at compile time. The getter and the setter each name
		/// RowDecorationTemplateProperty separately, and both occurrences must change together if
		/// the key is ever renamed.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowDecorationTemplate")]
		[Category("Appearance ")]
		public ControlTemplate RowDecorationTemplate { get { return GetValue<ControlTemplate>(TableView.RowDecorationTemplateProperty, typeof(TableView)); } set { SetValue(TableView.RowDecorationTemplateProperty, value); } }
		/// <summary>
		/// Source twin for RowDecorationTemplateProperty. A MarkupExtension placed here goes to
		/// SetSource as is, so the object it eventually yields is not type-checked by this member
		/// the way the typed property is checked by the compiler.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowDecorationTemplate")]
		[Category("Appearance ")]
		public MarkupExtension RowDecorationTemplate_Source { get { return GetSource_(TableView.RowDecorationTemplateProperty); } set { SetSource(TableView.RowDecorationTemplateProperty, value); } }
		/// <summary>
		/// Same ControlTemplate pattern as RowDecorationTemplate, keyed on
		/// FocusedRowBorderTemplateProperty. When copying a pair like this one to add a member,
		/// every one of the four key references (two in the typed member, two in the _Source
		/// member) must be updated, or reads and writes will target different properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FocusedRowBorderTemplate")]
		[Category("Appearance ")]
		public ControlTemplate FocusedRowBorderTemplate { get { return GetValue<ControlTemplate>(TableView.FocusedRowBorderTemplateProperty, typeof(TableView)); } set { SetValue(TableView.FocusedRowBorderTemplateProperty, value); } }
		/// <summary>
		/// Reads and writes the MarkupExtension for FocusedRowBorderTemplateProperty; it shares
		/// that key with the typed member just above it.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FocusedRowBorderTemplate")]
		[Category("Appearance ")]
		public MarkupExtension FocusedRowBorderTemplate_Source { get { return GetSource_(TableView.FocusedRowBorderTemplateProperty); } set { SetSource(TableView.FocusedRowBorderTemplateProperty, value); } }
		/// <summary>
		/// Property and type share the name ScrollBarAnnotationsAppearance. Inside the accessor the
		/// generic argument sits in a type position, where C# looks up only types, so it resolves
		/// to the type and not to this property. The key is qualified through TableView, so it
		/// cannot collide with the property either.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ScrollBarAnnotationsAppearance")]
		[Category("Appearance ")]
		public ScrollBarAnnotationsAppearance ScrollBarAnnotationsAppearance { get { return GetValue<ScrollBarAnnotationsAppearance>(TableView.ScrollBarAnnotationsAppearanceProperty, typeof(TableView)); } set { SetValue(TableView.ScrollBarAnnotationsAppearanceProperty, value); } }
		/// <summary>
		/// Takes a MarkupExtension for ScrollBarAnnotationsAppearanceProperty, which allows a
		/// resource reference or binding where a literal ScrollBarAnnotationsAppearance instance
		/// would otherwise be written.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ScrollBarAnnotationsAppearance")]
		[Category("Appearance ")]
		public MarkupExtension ScrollBarAnnotationsAppearance_Source { get { return GetSource_(TableView.ScrollBarAnnotationsAppearanceProperty); } set { SetSource(TableView.ScrollBarAnnotationsAppearanceProperty, value); } }
		/// <summary>
		/// Stores a DataTemplate for TableView.RowDetailsTemplateProperty. This member and
		/// RowDetailsTemplateSelector use separate keys, so a style can set one, the other or both;
		/// how TableView combines them is not decided in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowDetailsTemplate")]
		[Category("Appearance ")]
		public DataTemplate RowDetailsTemplate { get { return GetValue<DataTemplate>(TableView.RowDetailsTemplateProperty, typeof(TableView)); } set { SetValue(TableView.RowDetailsTemplateProperty, value); } }
		/// <summary>
		/// MarkupExtension form of RowDetailsTemplate, routed through GetSource_ and SetSource
		/// under RowDetailsTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowDetailsTemplate")]
		[Category("Appearance ")]
		public MarkupExtension RowDetailsTemplate_Source { get { return GetSource_(TableView.RowDetailsTemplateProperty); } set { SetSource(TableView.RowDetailsTemplateProperty, value); } }
		/// <summary>
		/// A DataTemplateSelector picks a template per item by overriding SelectTemplate(item,
		/// container). Here it is stored as a plain object under
		/// RowDetailsTemplateSelectorProperty, and no selection happens in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowDetailsTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector RowDetailsTemplateSelector { get { return GetValue<DataTemplateSelector>(TableView.RowDetailsTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.RowDetailsTemplateSelectorProperty, value); } }
		/// <summary>
		/// Source twin for RowDetailsTemplateSelectorProperty, so a selector defined as a resource
		/// can be referenced instead of instantiated inline.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowDetailsTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension RowDetailsTemplateSelector_Source { get { return GetSource_(TableView.RowDetailsTemplateSelectorProperty); } set { SetSource(TableView.RowDetailsTemplateSelectorProperty, value); } }
		/// <summary>
		/// DataTemplate stored under EditFormTemplateProperty. It sits in the "Appearance " group
		/// while the EditForm behavior switches further down use the "Editing" category, so in a
		/// property grid the template and those switches appear apart.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "EditFormTemplate")]
		[Category("Appearance ")]
		public DataTemplate EditFormTemplate { get { return GetValue<DataTemplate>(TableView.EditFormTemplateProperty, typeof(TableView)); } set { SetValue(TableView.EditFormTemplateProperty, value); } }
		/// <summary>
		/// MarkupExtension form of EditFormTemplate, kept under the same EditFormTemplateProperty
		/// key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "EditFormTemplate")]
		[Category("Appearance ")]
		public MarkupExtension EditFormTemplate_Source { get { return GetSource_(TableView.EditFormTemplateProperty); } set { SetSource(TableView.EditFormTemplateProperty, value); } }
		/// <summary>
		/// Style stored under NewItemRowCellStyleProperty. Like RowStyle, it is typed as Style, so
		/// the compiler accepts any Style regardless of its TargetType; any TargetType mismatch
		/// surfaces only when WPF applies it.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "NewItemRowCellStyle")]
		[Category("Appearance ")]
		public Style NewItemRowCellStyle { get { return GetValue<Style>(TableView.NewItemRowCellStyleProperty, typeof(TableView)); } set { SetValue(TableView.NewItemRowCellStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "NewItemRowCellStyle")]
		[Category("Appearance ")]
		public MarkupExtension NewItemRowCellStyle_Source { get { return GetSource_(TableView.NewItemRowCellStyleProperty); } set { SetSource(TableView.NewItemRowCellStyleProperty, value); } }
		/// <summary>
		/// Enum-typed member in the "Options View" category. Setting NewItemRowPosition to one of
		/// its members ends in SetValue(TableView.NewItemRowPositionProperty, member), and the
		/// getter asks GetValue&lt;NewItemRowPosition&gt; for the same key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "NewItemRowPosition")]
		[Category("Options View")]
		public NewItemRowPosition NewItemRowPosition { get { return GetValue<NewItemRowPosition>(TableView.NewItemRowPositionProperty, typeof(TableView)); } set { SetValue(TableView.NewItemRowPositionProperty, value); } }
		/// <summary>
		/// Lets the NewItemRowPosition choice come from a MarkupExtension, for example a binding to
		/// a view-model value, instead of a fixed enum member.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "NewItemRowPosition")]
		[Category("Options View")]
		public MarkupExtension NewItemRowPosition_Source { get { return GetSource_(TableView.NewItemRowPositionProperty); } set { SetSource(TableView.NewItemRowPositionProperty, value); } }
		/// <summary>
		/// DataTemplate under FormatConditionDialogServiceTemplateProperty in the "Appearance "
		/// group, unlike the FormatConditionGenerator members below, which carry no category.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionDialogServiceTemplate")]
		[Category("Appearance ")]
		public DataTemplate FormatConditionDialogServiceTemplate { get { return GetValue<DataTemplate>(TableView.FormatConditionDialogServiceTemplateProperty, typeof(TableView)); } set { SetValue(TableView.FormatConditionDialogServiceTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionDialogServiceTemplate")]
		[Category("Appearance ")]
		public MarkupExtension FormatConditionDialogServiceTemplate_Source { get { return GetSource_(TableView.FormatConditionDialogServiceTemplateProperty); } set { SetSource(TableView.FormatConditionDialogServiceTemplateProperty, value); } }
		/// <summary>
		/// This member and the next five (the generator template, its selector and
		/// FormatConditionsSource, each with a _Source twin) have no Category attribute. A property
		/// grid places such members under CategoryAttribute's default "Misc" group rather than
		/// beside the other conditional-formatting settings.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionGeneratorTemplate")]
		public DataTemplate FormatConditionGeneratorTemplate { get { return GetValue<DataTemplate>(TableView.FormatConditionGeneratorTemplateProperty, typeof(TableView)); } set { SetValue(TableView.FormatConditionGeneratorTemplateProperty, value); } }
		/// <summary>
		/// Source twin for FormatConditionGeneratorTemplateProperty. It also has no Category,
		/// matching its typed partner.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionGeneratorTemplate")]
		public MarkupExtension FormatConditionGeneratorTemplate_Source { get { return GetSource_(TableView.FormatConditionGeneratorTemplateProperty); } set { SetSource(TableView.FormatConditionGeneratorTemplateProperty, value); } }
		/// <summary>
		/// Selector counterpart of FormatConditionGeneratorTemplate with its own key. As with the
		/// other template and selector pairs, this class stores both independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionGeneratorTemplateSelector")]
		public DataTemplateSelector FormatConditionGeneratorTemplateSelector { get { return GetValue<DataTemplateSelector>(TableView.FormatConditionGeneratorTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.FormatConditionGeneratorTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionGeneratorTemplateSelector")]
		public MarkupExtension FormatConditionGeneratorTemplateSelector_Source { get { return GetSource_(TableView.FormatConditionGeneratorTemplateSelectorProperty); } set { SetSource(TableView.FormatConditionGeneratorTemplateSelectorProperty, value); } }
		/// <summary>
		/// Typed as non-generic IEnumerable, so an array, a list or a query result all compile. The
		/// element type is not checked here; what the items must be is up to TableView.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionsSource")]
		public IEnumerable FormatConditionsSource { get { return GetValue<IEnumerable>(TableView.FormatConditionsSourceProperty, typeof(TableView)); } set { SetValue(TableView.FormatConditionsSourceProperty, value); } }
		/// <summary>
		/// MarkupExtension form of FormatConditionsSource, the usual way to bind the collection to
		/// a view-model property rather than assign a fixed instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FormatConditionsSource")]
		public MarkupExtension FormatConditionsSource_Source { get { return GetSource_(TableView.FormatConditionsSourceProperty); } set { SetSource(TableView.FormatConditionsSourceProperty, value); } }
		/// <summary>
		/// Boolean in "Options Behavior". Writing true ends in
		/// SetValue(TableView.AllowFixedColumnMenuProperty, true); reading calls
		/// GetValue&lt;bool&gt; with the same key and typeof(TableView).
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowFixedColumnMenu")]
		[Category("Options Behavior")]
		public bool AllowFixedColumnMenu { get { return GetValue<bool>(TableView.AllowFixedColumnMenuProperty, typeof(TableView)); } set { SetValue(TableView.AllowFixedColumnMenuProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowFixedColumnMenu")]
		[Category("Options Behavior")]
		public MarkupExtension AllowFixedColumnMenu_Source { get { return GetSource_(TableView.AllowFixedColumnMenuProperty); } set { SetSource(TableView.AllowFixedColumnMenuProperty, value); } }
		/// <summary>
		/// Takes an IComparer&lt;BandBase&gt;, whose Compare returns a negative, zero or positive
		/// int to order two bands. Browsable(false) hides the member from property grids, but it
		/// stays visible in code completion because no EditorBrowsable attribute is applied.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ColumnChooserBandsSortOrderComparer")]
		[Browsable(false)]
		public IComparer<BandBase> ColumnChooserBandsSortOrderComparer { get { return GetValue<IComparer<BandBase>>(TableView.ColumnChooserBandsSortOrderComparerProperty, typeof(TableView)); } set { SetValue(TableView.ColumnChooserBandsSortOrderComparerProperty, value); } }
		/// <summary>
		/// Source twin of the band comparer, also Browsable(false). It lets a comparer defined as a
		/// resource be referenced from the style.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ColumnChooserBandsSortOrderComparer")]
		[Browsable(false)]
		public MarkupExtension ColumnChooserBandsSortOrderComparer_Source { get { return GetSource_(TableView.ColumnChooserBandsSortOrderComparerProperty); } set { SetSource(TableView.ColumnChooserBandsSortOrderComparerProperty, value); } }
		/// <summary>
		/// Boolean in "Options Filter", keyed on ShowAutoFilterRowProperty.
		/// ShowCriteriaInAutoFilterRow below is a separate key, so setting one does not change the
		/// other through this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowAutoFilterRow")]
		[Category("Options Filter")]
		public bool ShowAutoFilterRow { get { return GetValue<bool>(TableView.ShowAutoFilterRowProperty, typeof(TableView)); } set { SetValue(TableView.ShowAutoFilterRowProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowAutoFilterRow")]
		[Category("Options Filter")]
		public MarkupExtension ShowAutoFilterRow_Source { get { return GetSource_(TableView.ShowAutoFilterRowProperty); } set { SetSource(TableView.ShowAutoFilterRowProperty, value); } }
		/// <summary>
		/// Second "Options Filter" boolean, stored under ShowCriteriaInAutoFilterRowProperty
		/// independently of ShowAutoFilterRow.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowCriteriaInAutoFilterRow")]
		[Category("Options Filter")]
		public bool ShowCriteriaInAutoFilterRow { get { return GetValue<bool>(TableView.ShowCriteriaInAutoFilterRowProperty, typeof(TableView)); } set { SetValue(TableView.ShowCriteriaInAutoFilterRowProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowCriteriaInAutoFilterRow")]
		[Category("Options Filter")]
		public MarkupExtension ShowCriteriaInAutoFilterRow_Source { get { return GetSource_(TableView.ShowCriteriaInAutoFilterRowProperty); } set { SetSource(TableView.ShowCriteriaInAutoFilterRowProperty, value); } }
		/// <summary>
		/// ControlTemplate under ColumnBandChooserTemplateProperty, one of the few
		/// ControlTemplate-typed members here alongside RowDecorationTemplate and
		/// FocusedRowBorderTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ColumnBandChooserTemplate")]
		[Category("Appearance ")]
		public ControlTemplate ColumnBandChooserTemplate { get { return GetValue<ControlTemplate>(TableView.ColumnBandChooserTemplateProperty, typeof(TableView)); } set { SetValue(TableView.ColumnBandChooserTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ColumnBandChooserTemplate")]
		[Category("Appearance ")]
		public MarkupExtension ColumnBandChooserTemplate_Source { get { return GetSource_(TableView.ColumnBandChooserTemplateProperty); } set { SetSource(TableView.ColumnBandChooserTemplateProperty, value); } }
		/// <summary>
		/// Browsable(false) and EditorBrowsable(Never) on one line hide this DataTemplate from
		/// property grids and from code completion in projects that reference the compiled
		/// assembly. The member still compiles and works when named explicitly.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "CheckBoxSelectorColumnHeaderTemplate")]
		[Browsable(false)] [EditorBrowsable(EditorBrowsableState.Never)]
		public DataTemplate CheckBoxSelectorColumnHeaderTemplate { get { return GetValue<DataTemplate>(TableView.CheckBoxSelectorColumnHeaderTemplateProperty, typeof(TableView)); } set { SetValue(TableView.CheckBoxSelectorColumnHeaderTemplateProperty, value); } }
		/// <summary>
		/// Source twin that carries the same pair of hiding attributes, so both halves of the pair
		/// stay out of designers and code completion together.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "CheckBoxSelectorColumnHeaderTemplate")]
		[Browsable(false)] [EditorBrowsable(EditorBrowsableState.Never)]
		public MarkupExtension CheckBoxSelectorColumnHeaderTemplate_Source { get { return GetSource_(TableView.CheckBoxSelectorColumnHeaderTemplateProperty); } set { SetSource(TableView.CheckBoxSelectorColumnHeaderTemplateProperty, value); } }
		/// <summary>
		/// Any double reaches SetValue unchanged, including NaN, infinities and negatives, because
		/// this setter performs no range check. Whether a value such as -5.0 is rejected depends on
		/// the dependency property behind HeaderPanelMinHeightProperty, not on this member.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "HeaderPanelMinHeight")]
		[Category("Appearance ")]
		public double HeaderPanelMinHeight { get { return GetValue<double>(TableView.HeaderPanelMinHeightProperty, typeof(TableView)); } set { SetValue(TableView.HeaderPanelMinHeightProperty, value); } }
		/// <summary>
		/// MarkupExtension form of HeaderPanelMinHeight, for example a DynamicResource pointing at
		/// a shared double.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "HeaderPanelMinHeight")]
		[Category("Appearance ")]
		public MarkupExtension HeaderPanelMinHeight_Source { get { return GetSource_(TableView.HeaderPanelMinHeightProperty); } set { SetSource(TableView.HeaderPanelMinHeightProperty, value); } }
		/// <summary>
		/// Double under IndicatorWidthProperty. As with the other numeric members, a value like
		/// 20.0 is forwarded as is; no rounding or clamping happens here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "IndicatorWidth")]
		[Category("Appearance ")]
		public double IndicatorWidth { get { return GetValue<double>(TableView.IndicatorWidthProperty, typeof(TableView)); } set { SetValue(TableView.IndicatorWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "IndicatorWidth")]
		[Category("Appearance ")]
		public MarkupExtension IndicatorWidth_Source { get { return GetSource_(TableView.IndicatorWidthProperty); } set { SetSource(TableView.IndicatorWidthProperty, value); } }
		/// <summary>
		/// Boolean in "Appearance " under ShowGroupFootersProperty. Its print-side relative
		/// PrintGroupFooters (further down) uses a different key, so screen and print settings are
		/// stored separately.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowGroupFooters")]
		[Category("Appearance ")]
		public bool ShowGroupFooters { get { return GetValue<bool>(TableView.ShowGroupFootersProperty, typeof(TableView)); } set { SetValue(TableView.ShowGroupFootersProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowGroupFooters")]
		[Category("Appearance ")]
		public MarkupExtension ShowGroupFooters_Source { get { return GetSource_(TableView.ShowGroupFootersProperty); } set { SetSource(TableView.ShowGroupFootersProperty, value); } }
		/// <summary>
		/// Enum-typed member in "Options View". PrintGroupSummaryDisplayMode further down uses the
		/// same enum type under a different key, so a style can choose one mode for screen and
		/// another for print.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupSummaryDisplayMode")]
		[Category("Options View")]
		public GroupSummaryDisplayMode GroupSummaryDisplayMode { get { return GetValue<GroupSummaryDisplayMode>(TableView.GroupSummaryDisplayModeProperty, typeof(TableView)); } set { SetValue(TableView.GroupSummaryDisplayModeProperty, value); } }
		/// <summary>
		/// Source twin for GroupSummaryDisplayModeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupSummaryDisplayMode")]
		[Category("Options View")]
		public MarkupExtension GroupSummaryDisplayMode_Source { get { return GetSource_(TableView.GroupSummaryDisplayModeProperty); } set { SetSource(TableView.GroupSummaryDisplayModeProperty, value); } }
		/// <summary>
		/// DataTemplate under GroupColumnSummaryItemTemplateProperty in "Appearance ", one of
		/// several group-summary templates and styles that each keep their own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupColumnSummaryItemTemplate")]
		[Category("Appearance ")]
		public DataTemplate GroupColumnSummaryItemTemplate { get { return GetValue<DataTemplate>(TableView.GroupColumnSummaryItemTemplateProperty, typeof(TableView)); } set { SetValue(TableView.GroupColumnSummaryItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupColumnSummaryItemTemplate")]
		[Category("Appearance ")]
		public MarkupExtension GroupColumnSummaryItemTemplate_Source { get { return GetSource_(TableView.GroupColumnSummaryItemTemplateProperty); } set { SetSource(TableView.GroupColumnSummaryItemTemplateProperty, value); } }
		/// <summary>
		/// Browsable(false) only: hidden from property grids, yet still offered by code completion,
		/// unlike members that also carry EditorBrowsable(Never).
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "UseGroupShadowIndent")]
		[Browsable(false)]
		public bool UseGroupShadowIndent { get { return GetValue<bool>(TableView.UseGroupShadowIndentProperty, typeof(TableView)); } set { SetValue(TableView.UseGroupShadowIndentProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "UseGroupShadowIndent")]
		[Browsable(false)]
		public MarkupExtension UseGroupShadowIndent_Source { get { return GetSource_(TableView.UseGroupShadowIndentProperty); } set { SetSource(TableView.UseGroupShadowIndentProperty, value); } }
		/// <summary>
		/// This member and the next three indent members are doubles marked Browsable(false), each
		/// under its own key. Setting LeftDataAreaIndent to 10 and RightDataAreaIndent to 4 makes
		/// two independent SetValue calls; this class does not relate them to each other.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "LeftDataAreaIndent")]
		[Browsable(false)]
		public double LeftDataAreaIndent { get { return GetValue<double>(TableView.LeftDataAreaIndentProperty, typeof(TableView)); } set { SetValue(TableView.LeftDataAreaIndentProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "LeftDataAreaIndent")]
		[Browsable(false)]
		public MarkupExtension LeftDataAreaIndent_Source { get { return GetSource_(TableView.LeftDataAreaIndentProperty); } set { SetSource(TableView.LeftDataAreaIndentProperty, value); } }
		/// <summary>
		/// Right-side data-area indent, stored separately from LeftDataAreaIndent under
		/// RightDataAreaIndentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RightDataAreaIndent")]
		[Browsable(false)]
		public double RightDataAreaIndent { get { return GetValue<double>(TableView.RightDataAreaIndentProperty, typeof(TableView)); } set { SetValue(TableView.RightDataAreaIndentProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "RightDataAreaIndent")]
		[Browsable(false)]
		public MarkupExtension RightDataAreaIndent_Source { get { return GetSource_(TableView.RightDataAreaIndentProperty); } set { SetSource(TableView.RightDataAreaIndentProperty, value); } }
		/// <summary>
		/// Left group-area indent, again a hidden double, keyed on LeftGroupAreaIndentProperty and
		/// set apart from the data-area pair above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "LeftGroupAreaIndent")]
		[Browsable(false)]
		public double LeftGroupAreaIndent { get { return GetValue<double>(TableView.LeftGroupAreaIndentProperty, typeof(TableView)); } set { SetValue(TableView.LeftGroupAreaIndentProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "LeftGroupAreaIndent")]
		[Browsable(false)]
		public MarkupExtension LeftGroupAreaIndent_Source { get { return GetSource_(TableView.LeftGroupAreaIndentProperty); } set { SetSource(TableView.LeftGroupAreaIndentProperty, value); } }
		/// <summary>
		/// Last of the four hidden indent doubles, keyed on RightGroupAreaIndentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RightGroupAreaIndent")]
		[Browsable(false)]
		public double RightGroupAreaIndent { get { return GetValue<double>(TableView.RightGroupAreaIndentProperty, typeof(TableView)); } set { SetValue(TableView.RightGroupAreaIndentProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "RightGroupAreaIndent")]
		[Browsable(false)]
		public MarkupExtension RightGroupAreaIndent_Source { get { return GetSource_(TableView.RightGroupAreaIndentProperty); } set { SetSource(TableView.RightGroupAreaIndentProperty, value); } }
		/// <summary>
		/// Style under GroupBandSummaryContentStyleProperty. The group-summary styling members from
		/// here down each point at a distinct TableView key and share no state through this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupBandSummaryContentStyle")]
		[Category("Appearance ")]
		public Style GroupBandSummaryContentStyle { get { return GetValue<Style>(TableView.GroupBandSummaryContentStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupBandSummaryContentStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupBandSummaryContentStyle")]
		[Category("Appearance ")]
		public MarkupExtension GroupBandSummaryContentStyle_Source { get { return GetSource_(TableView.GroupBandSummaryContentStyleProperty); } set { SetSource(TableView.GroupBandSummaryContentStyleProperty, value); } }
		/// <summary>
		/// Style for GroupColumnFooterElementStyleProperty; typed as Style, so any TargetType
		/// compiles.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupColumnFooterElementStyle")]
		[Category("Appearance ")]
		public Style GroupColumnFooterElementStyle { get { return GetValue<Style>(TableView.GroupColumnFooterElementStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupColumnFooterElementStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupColumnFooterElementStyle")]
		[Category("Appearance ")]
		public MarkupExtension GroupColumnFooterElementStyle_Source { get { return GetSource_(TableView.GroupColumnFooterElementStyleProperty); } set { SetSource(TableView.GroupColumnFooterElementStyleProperty, value); } }
		/// <summary>
		/// Style under GroupColumnSummaryContentStyleProperty, kept apart from the band variant at
		/// GroupBandSummaryContentStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupColumnSummaryContentStyle")]
		[Category("Appearance ")]
		public Style GroupColumnSummaryContentStyle { get { return GetValue<Style>(TableView.GroupColumnSummaryContentStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupColumnSummaryContentStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupColumnSummaryContentStyle")]
		[Category("Appearance ")]
		public MarkupExtension GroupColumnSummaryContentStyle_Source { get { return GetSource_(TableView.GroupColumnSummaryContentStyleProperty); } set { SetSource(TableView.GroupColumnSummaryContentStyleProperty, value); } }
		/// <summary>
		/// This member begins the group-footer row trio: a Style here, then a DataTemplate and a
		/// DataTemplateSelector, each under its own key and each with a _Source twin.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterRowStyle")]
		[Category("Appearance ")]
		public Style GroupFooterRowStyle { get { return GetValue<Style>(TableView.GroupFooterRowStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterRowStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterRowStyle")]
		[Category("Appearance ")]
		public MarkupExtension GroupFooterRowStyle_Source { get { return GetSource_(TableView.GroupFooterRowStyleProperty); } set { SetSource(TableView.GroupFooterRowStyleProperty, value); } }
		/// <summary>
		/// DataTemplate for GroupFooterRowTemplateProperty, independent of
		/// GroupFooterRowTemplateSelector below.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterRowTemplate")]
		[Category("Appearance ")]
		public DataTemplate GroupFooterRowTemplate { get { return GetValue<DataTemplate>(TableView.GroupFooterRowTemplateProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterRowTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterRowTemplate")]
		[Category("Appearance ")]
		public MarkupExtension GroupFooterRowTemplate_Source { get { return GetSource_(TableView.GroupFooterRowTemplateProperty); } set { SetSource(TableView.GroupFooterRowTemplateProperty, value); } }
		/// <summary>
		/// Selector form for group-footer rows. Its SelectTemplate override, if set, is not invoked
		/// in this class; the object is only stored.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterRowTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector GroupFooterRowTemplateSelector { get { return GetValue<DataTemplateSelector>(TableView.GroupFooterRowTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterRowTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterRowTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension GroupFooterRowTemplateSelector_Source { get { return GetSource_(TableView.GroupFooterRowTemplateSelectorProperty); } set { SetSource(TableView.GroupFooterRowTemplateSelectorProperty, value); } }
		/// <summary>
		/// Style for GroupFooterSummaryContentStyleProperty, the footer counterpart of the group
		/// column and band summary content styles above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterSummaryContentStyle")]
		[Category("Appearance ")]
		public Style GroupFooterSummaryContentStyle { get { return GetValue<Style>(TableView.GroupFooterSummaryContentStyleProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterSummaryContentStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterSummaryContentStyle")]
		[Category("Appearance ")]
		public MarkupExtension GroupFooterSummaryContentStyle_Source { get { return GetSource_(TableView.GroupFooterSummaryContentStyleProperty); } set { SetSource(TableView.GroupFooterSummaryContentStyleProperty, value); } }
		/// <summary>
		/// DataTemplate under GroupFooterSummaryItemTemplateProperty. It is paired with the
		/// selector below in the same way as the row-details and data-row template pairs.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterSummaryItemTemplate")]
		[Category("Appearance ")]
		public DataTemplate GroupFooterSummaryItemTemplate { get { return GetValue<DataTemplate>(TableView.GroupFooterSummaryItemTemplateProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterSummaryItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterSummaryItemTemplate")]
		[Category("Appearance ")]
		public MarkupExtension GroupFooterSummaryItemTemplate_Source { get { return GetSource_(TableView.GroupFooterSummaryItemTemplateProperty); } set { SetSource(TableView.GroupFooterSummaryItemTemplateProperty, value); } }
		/// <summary>
		/// Selector twin of GroupFooterSummaryItemTemplate, stored under its own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterSummaryItemTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector GroupFooterSummaryItemTemplateSelector { get { return GetValue<DataTemplateSelector>(TableView.GroupFooterSummaryItemTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.GroupFooterSummaryItemTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "GroupFooterSummaryItemTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension GroupFooterSummaryItemTemplateSelector_Source { get { return GetSource_(TableView.GroupFooterSummaryItemTemplateSelectorProperty); } set { SetSource(TableView.GroupFooterSummaryItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// Boolean in "Options View", keyed on ShowVerticalLinesProperty. ShowHorizontalLines below
		/// is separate, so a style can set the two to different values.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowVerticalLines")]
		[Category("Options View")]
		public bool ShowVerticalLines { get { return GetValue<bool>(TableView.ShowVerticalLinesProperty, typeof(TableView)); } set { SetValue(TableView.ShowVerticalLinesProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowVerticalLines")]
		[Category("Options View")]
		public MarkupExtension ShowVerticalLines_Source { get { return GetSource_(TableView.ShowVerticalLinesProperty); } set { SetSource(TableView.ShowVerticalLinesProperty, value); } }
		/// <summary>
		/// Independent boolean under ShowHorizontalLinesProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowHorizontalLines")]
		[Category("Options View")]
		public bool ShowHorizontalLines { get { return GetValue<bool>(TableView.ShowHorizontalLinesProperty, typeof(TableView)); } set { SetValue(TableView.ShowHorizontalLinesProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowHorizontalLines")]
		[Category("Options View")]
		public MarkupExtension ShowHorizontalLines_Source { get { return GetSource_(TableView.ShowHorizontalLinesProperty); } set { SetSource(TableView.ShowHorizontalLinesProperty, value); } }
		/// <summary>
		/// Boolean under ShowIndicatorProperty. It is not linked in this class to IndicatorWidth or
		/// UseIndicatorForSelection, which have their own keys.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowIndicator")]
		[Category("Options View")]
		public bool ShowIndicator { get { return GetValue<bool>(TableView.ShowIndicatorProperty, typeof(TableView)); } set { SetValue(TableView.ShowIndicatorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowIndicator")]
		[Category("Options View")]
		public MarkupExtension ShowIndicator_Source { get { return GetSource_(TableView.ShowIndicatorProperty); } set { SetSource(TableView.ShowIndicatorProperty, value); } }
		/// <summary>
		/// Boolean in "Options Behavior", keyed on AllowScrollHeadersProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowScrollHeaders")]
		[Category("Options Behavior")]
		public bool AllowScrollHeaders { get { return GetValue<bool>(TableView.AllowScrollHeadersProperty, typeof(TableView)); } set { SetValue(TableView.AllowScrollHeadersProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowScrollHeaders")]
		[Category("Options Behavior")]
		public MarkupExtension AllowScrollHeaders_Source { get { return GetSource_(TableView.AllowScrollHeadersProperty); } set { SetSource(TableView.AllowScrollHeadersProperty, value); } }
		/// <summary>
		/// Boolean under KeepViewportOnDataUpdateProperty. Like every setter here, assigning it
		/// only records the value through SetValue; nothing in this class reacts to data updates.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "KeepViewportOnDataUpdate")]
		[Category("Options Behavior")]
		public bool KeepViewportOnDataUpdate { get { return GetValue<bool>(TableView.KeepViewportOnDataUpdateProperty, typeof(TableView)); } set { SetValue(TableView.KeepViewportOnDataUpdateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "KeepViewportOnDataUpdate")]
		[Category("Options Behavior")]
		public MarkupExtension KeepViewportOnDataUpdate_Source { get { return GetSource_(TableView.KeepViewportOnDataUpdateProperty); } set { SetSource(TableView.KeepViewportOnDataUpdateProperty, value); } }
		/// <summary>
		/// Boolean in "Options Behavior" under ShowGroupPanelsForUngroupedDetailsProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowGroupPanelsForUngroupedDetails")]
		[Category("Options Behavior")]
		public bool ShowGroupPanelsForUngroupedDetails { get { return GetValue<bool>(TableView.ShowGroupPanelsForUngroupedDetailsProperty, typeof(TableView)); } set { SetValue(TableView.ShowGroupPanelsForUngroupedDetailsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowGroupPanelsForUngroupedDetails")]
		[Category("Options Behavior")]
		public MarkupExtension ShowGroupPanelsForUngroupedDetails_Source { get { return GetSource_(TableView.ShowGroupPanelsForUngroupedDetailsProperty); } set { SetSource(TableView.ShowGroupPanelsForUngroupedDetailsProperty, value); } }
		/// <summary>
		/// This member opens the "Options Bands" block, in which every member is a boolean with its
		/// own key. Setting ShowBandsPanel to false records only that key and leaves
		/// AllowBandMoving and the others as they were.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowBandsPanel")]
		[Category("Options Bands")]
		public bool ShowBandsPanel { get { return GetValue<bool>(TableView.ShowBandsPanelProperty, typeof(TableView)); } set { SetValue(TableView.ShowBandsPanelProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowBandsPanel")]
		[Category("Options Bands")]
		public MarkupExtension ShowBandsPanel_Source { get { return GetSource_(TableView.ShowBandsPanelProperty); } set { SetSource(TableView.ShowBandsPanelProperty, value); } }
		/// <summary>
		/// Band boolean under ShowBandsInCustomizationFormProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowBandsInCustomizationForm")]
		[Category("Options Bands")]
		public bool ShowBandsInCustomizationForm { get { return GetValue<bool>(TableView.ShowBandsInCustomizationFormProperty, typeof(TableView)); } set { SetValue(TableView.ShowBandsInCustomizationFormProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowBandsInCustomizationForm")]
		[Category("Options Bands")]
		public MarkupExtension ShowBandsInCustomizationForm_Source { get { return GetSource_(TableView.ShowBandsInCustomizationFormProperty); } set { SetSource(TableView.ShowBandsInCustomizationFormProperty, value); } }
		/// <summary>
		/// Band boolean under AllowBandMovingProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowBandMoving")]
		[Category("Options Bands")]
		public bool AllowBandMoving { get { return GetValue<bool>(TableView.AllowBandMovingProperty, typeof(TableView)); } set { SetValue(TableView.AllowBandMovingProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowBandMoving")]
		[Category("Options Bands")]
		public MarkupExtension AllowBandMoving_Source { get { return GetSource_(TableView.AllowBandMovingProperty); } set { SetSource(TableView.AllowBandMovingProperty, value); } }
		/// <summary>
		/// Band boolean under AllowBandMultiRowProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowBandMultiRow")]
		[Category("Options Bands")]
		public bool AllowBandMultiRow { get { return GetValue<bool>(TableView.AllowBandMultiRowProperty, typeof(TableView)); } set { SetValue(TableView.AllowBandMultiRowProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowBandMultiRow")]
		[Category("Options Bands")]
		public MarkupExtension AllowBandMultiRow_Source { get { return GetSource_(TableView.AllowBandMultiRowProperty); } set { SetSource(TableView.AllowBandMultiRowProperty, value); } }
		/// <summary>
		/// Band boolean under AllowBandResizingProperty, separate from the general AllowResizing in
		/// "Options Behavior" further down.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowBandResizing")]
		[Category("Options Bands")]
		public bool AllowBandResizing { get { return GetValue<bool>(TableView.AllowBandResizingProperty, typeof(TableView)); } set { SetValue(TableView.AllowBandResizingProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowBandResizing")]
		[Category("Options Bands")]
		public MarkupExtension AllowBandResizing_Source { get { return GetSource_(TableView.AllowBandResizingProperty); } set { SetSource(TableView.AllowBandResizingProperty, value); } }
		/// <summary>
		/// Band boolean under AllowChangeBandParentProperty; its column counterpart below is a
		/// separate key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowChangeBandParent")]
		[Category("Options Bands")]
		public bool AllowChangeBandParent { get { return GetValue<bool>(TableView.AllowChangeBandParentProperty, typeof(TableView)); } set { SetValue(TableView.AllowChangeBandParentProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowChangeBandParent")]
		[Category("Options Bands")]
		public MarkupExtension AllowChangeBandParent_Source { get { return GetSource_(TableView.AllowChangeBandParentProperty); } set { SetSource(TableView.AllowChangeBandParentProperty, value); } }
		/// <summary>
		/// Boolean under AllowChangeColumnParentProperty, still in "Options Bands" although it
		/// concerns columns by name.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowChangeColumnParent")]
		[Category("Options Bands")]
		public bool AllowChangeColumnParent { get { return GetValue<bool>(TableView.AllowChangeColumnParentProperty, typeof(TableView)); } set { SetValue(TableView.AllowChangeColumnParentProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowChangeColumnParent")]
		[Category("Options Bands")]
		public MarkupExtension AllowChangeColumnParent_Source { get { return GetSource_(TableView.AllowChangeColumnParentProperty); } set { SetSource(TableView.AllowChangeColumnParentProperty, value); } }
		/// <summary>
		/// Typed as DefaultBoolean from DevExpress.Utils rather than bool, so assignments must use
		/// that enum's members; writing true or false here does not compile.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowFixedGroups")]
		[Category("Options View")]
		public DefaultBoolean AllowFixedGroups { get { return GetValue<DefaultBoolean>(TableView.AllowFixedGroupsProperty, typeof(TableView)); } set { SetValue(TableView.AllowFixedGroupsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowFixedGroups")]
		[Category("Options View")]
		public MarkupExtension AllowFixedGroups_Source { get { return GetSource_(TableView.AllowFixedGroupsProperty); } set { SetSource(TableView.AllowFixedGroupsProperty, value); } }
		/// <summary>
		/// Plain bool in "Options Behavior" under AllowPartialGroupingProperty, in contrast to the
		/// DefaultBoolean AllowFixedGroups just above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowPartialGrouping")]
		[Category("Options Behavior")]
		public bool AllowPartialGrouping { get { return GetValue<bool>(TableView.AllowPartialGroupingProperty, typeof(TableView)); } set { SetValue(TableView.AllowPartialGroupingProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowPartialGrouping")]
		[Category("Options Behavior")]
		public MarkupExtension AllowPartialGrouping_Source { get { return GetSource_(TableView.AllowPartialGroupingProperty); } set { SetSource(TableView.AllowPartialGroupingProperty, value); } }
		/// <summary>
		/// Double under RowMinHeightProperty. Setting it to 25 leads to
		/// SetValue(TableView.RowMinHeightProperty, 25.0), the int literal widening to double; no
		/// clamping takes place here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowMinHeight")]
		[Category("Appearance ")]
		public double RowMinHeight { get { return GetValue<double>(TableView.RowMinHeightProperty, typeof(TableView)); } set { SetValue(TableView.RowMinHeightProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "RowMinHeight")]
		[Category("Appearance ")]
		public MarkupExtension RowMinHeight_Source { get { return GetSource_(TableView.RowMinHeightProperty); } set { SetSource(TableView.RowMinHeightProperty, value); } }
		/// <summary>
		/// DefaultBoolean in the "Master-Detail" category. Like AllowFixedGroups, it takes that
		/// enum's members, not bool literals.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowDetailButtons")]
		[Category("Master-Detail")]
		public DefaultBoolean ShowDetailButtons { get { return GetValue<DefaultBoolean>(TableView.ShowDetailButtonsProperty, typeof(TableView)); } set { SetValue(TableView.ShowDetailButtonsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowDetailButtons")]
		[Category("Master-Detail")]
		public MarkupExtension ShowDetailButtons_Source { get { return GetSource_(TableView.ShowDetailButtonsProperty); } set { SetSource(TableView.ShowDetailButtonsProperty, value); } }
		/// <summary>
		/// Enum member under RowDetailsVisibilityModeProperty. The enum type shares the property's
		/// name, and the generic argument resolves to the type because only types are looked up in
		/// that position.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowDetailsVisibilityMode")]
		[Category("Master-Detail")]
		public RowDetailsVisibilityMode RowDetailsVisibilityMode { get { return GetValue<RowDetailsVisibilityMode>(TableView.RowDetailsVisibilityModeProperty, typeof(TableView)); } set { SetValue(TableView.RowDetailsVisibilityModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "RowDetailsVisibilityMode")]
		[Category("Master-Detail")]
		public MarkupExtension RowDetailsVisibilityMode_Source { get { return GetSource_(TableView.RowDetailsVisibilityModeProperty); } set { SetSource(TableView.RowDetailsVisibilityModeProperty, value); } }
		/// <summary>
		/// Plain bool under AllowMasterDetailProperty, whereas ShowDetailButtons in the same
		/// category is a DefaultBoolean.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowMasterDetail")]
		[Category("Master-Detail")]
		public bool AllowMasterDetail { get { return GetValue<bool>(TableView.AllowMasterDetailProperty, typeof(TableView)); } set { SetValue(TableView.AllowMasterDetailProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowMasterDetail")]
		[Category("Master-Detail")]
		public MarkupExtension AllowMasterDetail_Source { get { return GetSource_(TableView.AllowMasterDetailProperty); } set { SetSource(TableView.AllowMasterDetailProperty, value); } }
		/// <summary>
		/// Double under ExpandDetailButtonWidthProperty, forwarded without range checks like the
		/// other widths.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ExpandDetailButtonWidth")]
		[Category("Master-Detail")]
		public double ExpandDetailButtonWidth { get { return GetValue<double>(TableView.ExpandDetailButtonWidthProperty, typeof(TableView)); } set { SetValue(TableView.ExpandDetailButtonWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ExpandDetailButtonWidth")]
		[Category("Master-Detail")]
		public MarkupExtension ExpandDetailButtonWidth_Source { get { return GetSource_(TableView.ExpandDetailButtonWidthProperty); } set { SetSource(TableView.ExpandDetailButtonWidthProperty, value); } }
		/// <summary>
		/// Despite the Allow prefix, this is typed as the enum RowFixingPosition, not bool, so a
		/// style must assign an enum member. The getter reads it back with
		/// GetValue&lt;RowFixingPosition&gt;.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowRowFixing")]
		[Category("Options Layout")]
		public RowFixingPosition AllowRowFixing { get { return GetValue<RowFixingPosition>(TableView.AllowRowFixingProperty, typeof(TableView)); } set { SetValue(TableView.AllowRowFixingProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowRowFixing")]
		[Category("Options Layout")]
		public MarkupExtension AllowRowFixing_Source { get { return GetSource_(TableView.AllowRowFixingProperty); } set { SetSource(TableView.AllowRowFixingProperty, value); } }
		/// <summary>
		/// Property and enum type share the name ShowFixRowButton, and the generic argument
		/// resolves to the type as with the other same-named members.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowFixRowButton")]
		[Category("Options Layout")]
		public ShowFixRowButton ShowFixRowButton { get { return GetValue<ShowFixRowButton>(TableView.ShowFixRowButtonProperty, typeof(TableView)); } set { SetValue(TableView.ShowFixRowButtonProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowFixRowButton")]
		[Category("Options Layout")]
		public MarkupExtension ShowFixRowButton_Source { get { return GetSource_(TableView.ShowFixRowButtonProperty); } set { SetSource(TableView.ShowFixRowButtonProperty, value); } }
		/// <summary>
		/// Double under FixRowButtonWidthProperty in "Options Layout".
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FixRowButtonWidth")]
		[Category("Options Layout")]
		public double FixRowButtonWidth { get { return GetValue<double>(TableView.FixRowButtonWidthProperty, typeof(TableView)); } set { SetValue(TableView.FixRowButtonWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "FixRowButtonWidth")]
		[Category("Options Layout")]
		public MarkupExtension FixRowButtonWidth_Source { get { return GetSource_(TableView.FixRowButtonWidthProperty); } set { SetSource(TableView.FixRowButtonWidthProperty, value); } }
		/// <summary>
		/// Boolean in "Options View" under ExtendScrollBarToFixedColumnsProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ExtendScrollBarToFixedColumns")]
		[Category("Options View")]
		public bool ExtendScrollBarToFixedColumns { get { return GetValue<bool>(TableView.ExtendScrollBarToFixedColumnsProperty, typeof(TableView)); } set { SetValue(TableView.ExtendScrollBarToFixedColumnsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ExtendScrollBarToFixedColumns")]
		[Category("Options View")]
		public MarkupExtension ExtendScrollBarToFixedColumns_Source { get { return GetSource_(TableView.ExtendScrollBarToFixedColumnsProperty); } set { SetSource(TableView.ExtendScrollBarToFixedColumnsProperty, value); } }
		/// <summary>
		/// General resizing boolean in "Options Behavior". It is distinct from AllowBandResizing,
		/// which has its own key in "Options Bands".
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowResizing")]
		[Category("Options Behavior")]
		public bool AllowResizing { get { return GetValue<bool>(TableView.AllowResizingProperty, typeof(TableView)); } set { SetValue(TableView.AllowResizingProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowResizing")]
		[Category("Options Behavior")]
		public MarkupExtension AllowResizing_Source { get { return GetSource_(TableView.AllowResizingProperty); } set { SetSource(TableView.AllowResizingProperty, value); } }
		/// <summary>
		/// Category text "View" differs from the "Options View" used elsewhere, so this member
		/// appears in its own property-grid group.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowDataNavigator")]
		[Category("View")]
		public bool ShowDataNavigator { get { return GetValue<bool>(TableView.ShowDataNavigatorProperty, typeof(TableView)); } set { SetValue(TableView.ShowDataNavigatorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowDataNavigator")]
		[Category("View")]
		public MarkupExtension ShowDataNavigator_Source { get { return GetSource_(TableView.ShowDataNavigatorProperty); } set { SetSource(TableView.ShowDataNavigatorProperty, value); } }
		/// <summary>
		/// Typed as double, whereas the conditional-formatting timings further down use the
		/// Duration struct. A TimeSpan or Duration cannot be assigned here; only a number compiles.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ScrollAnimationDuration")]
		[Category("Options View")]
		public double ScrollAnimationDuration { get { return GetValue<double>(TableView.ScrollAnimationDurationProperty, typeof(TableView)); } set { SetValue(TableView.ScrollAnimationDurationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ScrollAnimationDuration")]
		[Category("Options View")]
		public MarkupExtension ScrollAnimationDuration_Source { get { return GetSource_(TableView.ScrollAnimationDurationProperty); } set { SetSource(TableView.ScrollAnimationDurationProperty, value); } }
		/// <summary>
		/// Enum under ScrollAnimationModeProperty. It is stored separately from
		/// ScrollAnimationDuration and from the AllowScrollAnimation boolean near the end of the
		/// class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ScrollAnimationMode")]
		[Category("Options View")]
		public ScrollAnimationMode ScrollAnimationMode { get { return GetValue<ScrollAnimationMode>(TableView.ScrollAnimationModeProperty, typeof(TableView)); } set { SetValue(TableView.ScrollAnimationModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ScrollAnimationMode")]
		[Category("Options View")]
		public MarkupExtension ScrollAnimationMode_Source { get { return GetSource_(TableView.ScrollAnimationModeProperty); } set { SetSource(TableView.ScrollAnimationModeProperty, value); } }
		/// <summary>
		/// Boolean under AllowCascadeUpdateProperty; AllowGroupSummaryCascadeUpdate below is a
		/// separate key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowCascadeUpdate")]
		[Category("Options View")]
		public bool AllowCascadeUpdate { get { return GetValue<bool>(TableView.AllowCascadeUpdateProperty, typeof(TableView)); } set { SetValue(TableView.AllowCascadeUpdateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowCascadeUpdate")]
		[Category("Options View")]
		public MarkupExtension AllowCascadeUpdate_Source { get { return GetSource_(TableView.AllowCascadeUpdateProperty); } set { SetSource(TableView.AllowCascadeUpdateProperty, value); } }
		/// <summary>
		/// Boolean under AllowGroupSummaryCascadeUpdateProperty, set independently of
		/// AllowCascadeUpdate.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowGroupSummaryCascadeUpdate")]
		[Category("Options View")]
		public bool AllowGroupSummaryCascadeUpdate { get { return GetValue<bool>(TableView.AllowGroupSummaryCascadeUpdateProperty, typeof(TableView)); } set { SetValue(TableView.AllowGroupSummaryCascadeUpdateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowGroupSummaryCascadeUpdate")]
		[Category("Options View")]
		public MarkupExtension AllowGroupSummaryCascadeUpdate_Source { get { return GetSource_(TableView.AllowGroupSummaryCascadeUpdateProperty); } set { SetSource(TableView.AllowGroupSummaryCascadeUpdateProperty, value); } }
		/// <summary>
		/// Nullable bool with no Category attribute, so it lands in the default "Misc" group.
		/// Because the type is bool?, null can be assigned and read back through
		/// GetValue&lt;bool?&gt; alongside true and false.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowCountTotalSummary")]
		public bool? AllowCountTotalSummary { get { return GetValue<bool?>(TableView.AllowCountTotalSummaryProperty, typeof(TableView)); } set { SetValue(TableView.AllowCountTotalSummaryProperty, value); } }
		/// <summary>
		/// Source twin of AllowCountTotalSummary, also without a Category.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowCountTotalSummary")]
		public MarkupExtension AllowCountTotalSummary_Source { get { return GetSource_(TableView.AllowCountTotalSummaryProperty); } set { SetSource(TableView.AllowCountTotalSummaryProperty, value); } }
		/// <summary>
		/// Takes any Brush (solid, gradient or image) under AlternateRowBackgroundProperty.
		/// EvenRowBackground and UseEvenRowBackground below are separate keys and are not
		/// coordinated in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AlternateRowBackground")]
		[Category("Appearance ")]
		public Brush AlternateRowBackground { get { return GetValue<Brush>(TableView.AlternateRowBackgroundProperty, typeof(TableView)); } set { SetValue(TableView.AlternateRowBackgroundProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AlternateRowBackground")]
		[Category("Appearance ")]
		public MarkupExtension AlternateRowBackground_Source { get { return GetSource_(TableView.AlternateRowBackgroundProperty); } set { SetSource(TableView.AlternateRowBackgroundProperty, value); } }
		/// <summary>
		/// Brush under EvenRowBackgroundProperty, stored independently of AlternateRowBackground.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "EvenRowBackground")]
		[Category("Appearance ")]
		public Brush EvenRowBackground { get { return GetValue<Brush>(TableView.EvenRowBackgroundProperty, typeof(TableView)); } set { SetValue(TableView.EvenRowBackgroundProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "EvenRowBackground")]
		[Category("Appearance ")]
		public MarkupExtension EvenRowBackground_Source { get { return GetSource_(TableView.EvenRowBackgroundProperty); } set { SetSource(TableView.EvenRowBackgroundProperty, value); } }
		/// <summary>
		/// Boolean under UseEvenRowBackgroundProperty. Setting it does not touch EvenRowBackground
		/// here; how the two combine is left to TableView.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "UseEvenRowBackground")]
		[Category("Appearance ")]
		public bool UseEvenRowBackground { get { return GetValue<bool>(TableView.UseEvenRowBackgroundProperty, typeof(TableView)); } set { SetValue(TableView.UseEvenRowBackgroundProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "UseEvenRowBackground")]
		[Category("Appearance ")]
		public MarkupExtension UseEvenRowBackground_Source { get { return GetSource_(TableView.UseEvenRowBackgroundProperty); } set { SetSource(TableView.UseEvenRowBackgroundProperty, value); } }
		/// <summary>
		/// Int under AlternationCountProperty. Values such as 0 or -1 pass straight to SetValue,
		/// since no check exists in this member.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AlternationCount")]
		[Category("Appearance ")]
		public int AlternationCount { get { return GetValue<int>(TableView.AlternationCountProperty, typeof(TableView)); } set { SetValue(TableView.AlternationCountProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AlternationCount")]
		[Category("Appearance ")]
		public MarkupExtension AlternationCount_Source { get { return GetSource_(TableView.AlternationCountProperty); } set { SetSource(TableView.AlternationCountProperty, value); } }
		/// <summary>
		/// This member starts the data-row template group: a DataTemplate here, then a selector, a
		/// compact template and a hidden default template, each under its own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DataRowTemplate")]
		[Category("Appearance ")]
		public DataTemplate DataRowTemplate { get { return GetValue<DataTemplate>(TableView.DataRowTemplateProperty, typeof(TableView)); } set { SetValue(TableView.DataRowTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "DataRowTemplate")]
		[Category("Appearance ")]
		public MarkupExtension DataRowTemplate_Source { get { return GetSource_(TableView.DataRowTemplateProperty); } set { SetSource(TableView.DataRowTemplateProperty, value); } }
		/// <summary>
		/// Selector under DataRowTemplateSelectorProperty, stored alongside DataRowTemplate without
		/// any precedence logic in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DataRowTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector DataRowTemplateSelector { get { return GetValue<DataTemplateSelector>(TableView.DataRowTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.DataRowTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "DataRowTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension DataRowTemplateSelector_Source { get { return GetSource_(TableView.DataRowTemplateSelectorProperty); } set { SetSource(TableView.DataRowTemplateSelectorProperty, value); } }
		/// <summary>
		/// DataTemplate under DataRowCompactTemplateProperty, kept apart from DataRowTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DataRowCompactTemplate")]
		[Category("Appearance ")]
		public DataTemplate DataRowCompactTemplate { get { return GetValue<DataTemplate>(TableView.DataRowCompactTemplateProperty, typeof(TableView)); } set { SetValue(TableView.DataRowCompactTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "DataRowCompactTemplate")]
		[Category("Appearance ")]
		public MarkupExtension DataRowCompactTemplate_Source { get { return GetSource_(TableView.DataRowCompactTemplateProperty); } set { SetSource(TableView.DataRowCompactTemplateProperty, value); } }
		/// <summary>
		/// Category and Browsable(false) share one attribute line. The category still applies to
		/// the metadata, but since the member is not browsable a property grid does not display it.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DefaultDataRowTemplate")]
		[Category("Appearance ")][Browsable(false)]
		public DataTemplate DefaultDataRowTemplate { get { return GetValue<DataTemplate>(TableView.DefaultDataRowTemplateProperty, typeof(TableView)); } set { SetValue(TableView.DefaultDataRowTemplateProperty, value); } }
		/// <summary>
		/// Hidden Source twin for DefaultDataRowTemplateProperty, with the same attributes as its
		/// partner.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DefaultDataRowTemplate")]
		[Category("Appearance ")][Browsable(false)]
		public MarkupExtension DefaultDataRowTemplate_Source { get { return GetSource_(TableView.DefaultDataRowTemplateProperty); } set { SetSource(TableView.DefaultDataRowTemplateProperty, value); } }
		/// <summary>
		/// Uses WPF's ScrollBarVisibility enum (Disabled, Auto, Hidden, Visible). The member name
		/// spells "Scrollbar" with a lowercase b, matching HorizontalScrollbarVisibilityProperty
		/// exactly. There is no Category, so the member falls under "Misc".
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "HorizontalScrollbarVisibility")]
		public ScrollBarVisibility HorizontalScrollbarVisibility { get { return GetValue<ScrollBarVisibility>(TableView.HorizontalScrollbarVisibilityProperty, typeof(TableView)); } set { SetValue(TableView.HorizontalScrollbarVisibilityProperty, value); } }
		/// <summary>
		/// Source twin for the horizontal scrollbar visibility, also uncategorized.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "HorizontalScrollbarVisibility")]
		public MarkupExtension HorizontalScrollbarVisibility_Source { get { return GetSource_(TableView.HorizontalScrollbarVisibilityProperty); } set { SetSource(TableView.HorizontalScrollbarVisibilityProperty, value); } }
		/// <summary>
		/// Vertical counterpart using the same ScrollBarVisibility enum and the same lowercase
		/// "Scrollbar" spelling, stored under its own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "VerticalScrollbarVisibility")]
		public ScrollBarVisibility VerticalScrollbarVisibility { get { return GetValue<ScrollBarVisibility>(TableView.VerticalScrollbarVisibilityProperty, typeof(TableView)); } set { SetValue(TableView.VerticalScrollbarVisibilityProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "VerticalScrollbarVisibility")]
		public MarkupExtension VerticalScrollbarVisibility_Source { get { return GetSource_(TableView.VerticalScrollbarVisibilityProperty); } set { SetSource(TableView.VerticalScrollbarVisibilityProperty, value); } }
		/// <summary>
		/// Boolean in "Options Behavior" under AutoWidthProperty. PrintAutoWidth in "Options Print"
		/// is a different key, so screen and print settings can differ.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AutoWidth")]
		[Category("Options Behavior")]
		public bool AutoWidth { get { return GetValue<bool>(TableView.AutoWidthProperty, typeof(TableView)); } set { SetValue(TableView.AutoWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AutoWidth")]
		[Category("Options Behavior")]
		public MarkupExtension AutoWidth_Source { get { return GetSource_(TableView.AutoWidthProperty); } set { SetSource(TableView.AutoWidthProperty, value); } }
		/// <summary>
		/// Despite "Color" in its name, this member is typed as Brush, so assigning a Color does
		/// not compile; wrap it in a SolidColorBrush instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "BandCellSeparatorColor")]
		[Category("Appearance ")]
		public Brush BandCellSeparatorColor { get { return GetValue<Brush>(TableView.BandCellSeparatorColorProperty, typeof(TableView)); } set { SetValue(TableView.BandCellSeparatorColorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "BandCellSeparatorColor")]
		[Category("Appearance ")]
		public MarkupExtension BandCellSeparatorColor_Source { get { return GetSource_(TableView.BandCellSeparatorColorProperty); } set { SetSource(TableView.BandCellSeparatorColorProperty, value); } }
		/// <summary>
		/// Also a Brush despite the name, stored under BandHeaderSeparatorColorProperty
		/// independently of the cell separator.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "BandHeaderSeparatorColor")]
		[Category("Appearance ")]
		public Brush BandHeaderSeparatorColor { get { return GetValue<Brush>(TableView.BandHeaderSeparatorColorProperty, typeof(TableView)); } set { SetValue(TableView.BandHeaderSeparatorColorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "BandHeaderSeparatorColor")]
		[Category("Appearance ")]
		public MarkupExtension BandHeaderSeparatorColor_Source { get { return GetSource_(TableView.BandHeaderSeparatorColorProperty); } set { SetSource(TableView.BandHeaderSeparatorColorProperty, value); } }
		/// <summary>
		/// DataTemplate for band headers placed in "Options Bands" rather than "Appearance ", so it
		/// groups with the band switches in a property grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "BandHeaderTemplate")]
		[Category("Options Bands")]
		public DataTemplate BandHeaderTemplate { get { return GetValue<DataTemplate>(TableView.BandHeaderTemplateProperty, typeof(TableView)); } set { SetValue(TableView.BandHeaderTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "BandHeaderTemplate")]
		[Category("Options Bands")]
		public MarkupExtension BandHeaderTemplate_Source { get { return GetSource_(TableView.BandHeaderTemplateProperty); } set { SetSource(TableView.BandHeaderTemplateProperty, value); } }
		/// <summary>
		/// Tooltip template for band headers, a separate DataTemplate key in the same category.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "BandHeaderToolTipTemplate")]
		[Category("Options Bands")]
		public DataTemplate BandHeaderToolTipTemplate { get { return GetValue<DataTemplate>(TableView.BandHeaderToolTipTemplateProperty, typeof(TableView)); } set { SetValue(TableView.BandHeaderToolTipTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "BandHeaderToolTipTemplate")]
		[Category("Options Bands")]
		public MarkupExtension BandHeaderToolTipTemplate_Source { get { return GetSource_(TableView.BandHeaderToolTipTemplateProperty); } set { SetSource(TableView.BandHeaderToolTipTemplateProperty, value); } }
		/// <summary>
		/// Selector counterpart of BandHeaderTemplate, stored under
		/// BandHeaderTemplateSelectorProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "BandHeaderTemplateSelector")]
		[Category("Options Bands")]
		public DataTemplateSelector BandHeaderTemplateSelector { get { return GetValue<DataTemplateSelector>(TableView.BandHeaderTemplateSelectorProperty, typeof(TableView)); } set { SetValue(TableView.BandHeaderTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "BandHeaderTemplateSelector")]
		[Category("Options Bands")]
		public MarkupExtension BandHeaderTemplateSelector_Source { get { return GetSource_(TableView.BandHeaderTemplateSelectorProperty); } set { SetSource(TableView.BandHeaderTemplateSelectorProperty, value); } }
		/// <summary>
		/// Double under BandSeparatorWidthProperty. It is independent of the two separator brushes
		/// above, which are set through their own members.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "BandSeparatorWidth")]
		[Category("Appearance ")]
		public double BandSeparatorWidth { get { return GetValue<double>(TableView.BandSeparatorWidthProperty, typeof(TableView)); } set { SetValue(TableView.BandSeparatorWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "BandSeparatorWidth")]
		[Category("Appearance ")]
		public MarkupExtension BandSeparatorWidth_Source { get { return GetSource_(TableView.BandSeparatorWidthProperty); } set { SetSource(TableView.BandSeparatorWidthProperty, value); } }
		/// <summary>
		/// This member is the first of four compact-mode members, each using its own enum or
		/// collection type and its own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "CompactFilterElementShowMode")]
		[Category("Appearance ")]
		public CompactFilterElementShowMode CompactFilterElementShowMode { get { return GetValue<CompactFilterElementShowMode>(TableView.CompactFilterElementShowModeProperty, typeof(TableView)); } set { SetValue(TableView.CompactFilterElementShowModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "CompactFilterElementShowMode")]
		[Category("Appearance ")]
		public MarkupExtension CompactFilterElementShowMode_Source { get { return GetSource_(TableView.CompactFilterElementShowModeProperty); } set { SetSource(TableView.CompactFilterElementShowModeProperty, value); } }
		/// <summary>
		/// Non-generic IEnumerable under CompactModeFilterItemsSourceProperty, so any collection
		/// compiles and its items are not checked here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "CompactModeFilterItemsSource")]
		[Category("Appearance ")]
		public IEnumerable CompactModeFilterItemsSource { get { return GetValue<IEnumerable>(TableView.CompactModeFilterItemsSourceProperty, typeof(TableView)); } set { SetValue(TableView.CompactModeFilterItemsSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "CompactModeFilterItemsSource")]
		[Category("Appearance ")]
		public MarkupExtension CompactModeFilterItemsSource_Source { get { return GetSource_(TableView.CompactModeFilterItemsSourceProperty); } set { SetSource(TableView.CompactModeFilterItemsSourceProperty, value); } }
		/// <summary>
		/// Enum under CompactPanelShowModeProperty; unrelated in this class to
		/// SwitchToCompactModeWidth further down.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "CompactPanelShowMode")]
		[Category("Appearance ")]
		public CompactPanelShowMode CompactPanelShowMode { get { return GetValue<CompactPanelShowMode>(TableView.CompactPanelShowModeProperty, typeof(TableView)); } set { SetValue(TableView.CompactPanelShowModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "CompactPanelShowMode")]
		[Category("Appearance ")]
		public MarkupExtension CompactPanelShowMode_Source { get { return GetSource_(TableView.CompactPanelShowModeProperty); } set { SetSource(TableView.CompactPanelShowModeProperty, value); } }
		/// <summary>
		/// Enum under CompactSortElementShowModeProperty, completing the compact-mode set.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "CompactSortElementShowMode")]
		[Category("Appearance ")]
		public CompactSortElementShowMode CompactSortElementShowMode { get { return GetValue<CompactSortElementShowMode>(TableView.CompactSortElementShowModeProperty, typeof(TableView)); } set { SetValue(TableView.CompactSortElementShowModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "CompactSortElementShowMode")]
		[Category("Appearance ")]
		public MarkupExtension CompactSortElementShowMode_Source { get { return GetSource_(TableView.CompactSortElementShowModeProperty); } set { SetSource(TableView.CompactSortElementShowModeProperty, value); } }
		/// <summary>
		/// Thickness carries four doubles (Left, Top, Right, Bottom). A uniform margin written as
		/// new Thickness(8) sets all four to 8. The member is hidden from both property grids and
		/// code completion.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DetailMargin")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public Thickness DetailMargin { get { return GetValue<Thickness>(TableView.DetailMarginProperty, typeof(TableView)); } set { SetValue(TableView.DetailMarginProperty, value); } }
		/// <summary>
		/// The attributes are listed in a different order than on DetailMargin, but attribute order
		/// has no effect in C#, so both members get the same metadata.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DetailMargin")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public MarkupExtension DetailMargin_Source { get { return GetSource_(TableView.DetailMarginProperty); } set { SetSource(TableView.DetailMarginProperty, value); } }
		/// <summary>
		/// Int in "Editing" under EditFormColumnCountProperty. A value of 0 or a negative count
		/// reaches SetValue untouched.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "EditFormColumnCount")]
		[Category("Editing")]
		public int EditFormColumnCount { get { return GetValue<int>(TableView.EditFormColumnCountProperty, typeof(TableView)); } set { SetValue(TableView.EditFormColumnCountProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "EditFormColumnCount")]
		[Category("Editing")]
		public MarkupExtension EditFormColumnCount_Source { get { return GetSource_(TableView.EditFormColumnCountProperty); } set { SetSource(TableView.EditFormColumnCountProperty, value); } }
		/// <summary>
		/// DataTemplate under EditFormDialogServiceTemplateProperty, filed under "Appearance "
		/// rather than "Editing".
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "EditFormDialogServiceTemplate")]
		[Category("Appearance ")]
		public DataTemplate EditFormDialogServiceTemplate { get { return GetValue<DataTemplate>(TableView.EditFormDialogServiceTemplateProperty, typeof(TableView)); } set { SetValue(TableView.EditFormDialogServiceTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "EditFormDialogServiceTemplate")]
		[Category("Appearance ")]
		public MarkupExtension EditFormDialogServiceTemplate_Source { get { return GetSource_(TableView.EditFormDialogServiceTemplateProperty); } set { SetSource(TableView.EditFormDialogServiceTemplateProperty, value); } }
		/// <summary>
		/// Property name EditFormPostConfirmation and value type PostConfirmationMode differ, so
		/// assignments use members of PostConfirmationMode.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "EditFormPostConfirmation")]
		[Category("Editing")]
		public PostConfirmationMode EditFormPostConfirmation { get { return GetValue<PostConfirmationMode>(TableView.EditFormPostConfirmationProperty, typeof(TableView)); } set { SetValue(TableView.EditFormPostConfirmationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "EditFormPostConfirmation")]
		[Category("Editing")]
		public MarkupExtension EditFormPostConfirmation_Source { get { return GetSource_(TableView.EditFormPostConfirmationProperty); } set { SetSource(TableView.EditFormPostConfirmationProperty, value); } }
		/// <summary>
		/// Enum EditFormPostMode shares the property's name and resolves as a type in the generic
		/// argument.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "EditFormPostMode")]
		[Category("Editing")]
		public EditFormPostMode EditFormPostMode { get { return GetValue<EditFormPostMode>(TableView.EditFormPostModeProperty, typeof(TableView)); } set { SetValue(TableView.EditFormPostModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "EditFormPostMode")]
		[Category("Editing")]
		public MarkupExtension EditFormPostMode_Source { get { return GetSource_(TableView.EditFormPostModeProperty); } set { SetSource(TableView.EditFormPostModeProperty, value); } }
		/// <summary>
		/// Enum under EditFormShowModeProperty. It is separate from the ShowEditFormOn... booleans
		/// near the end of the class, which have their own keys.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "EditFormShowMode")]
		[Category("Editing")]
		public EditFormShowMode EditFormShowMode { get { return GetValue<EditFormShowMode>(TableView.EditFormShowModeProperty, typeof(TableView)); } set { SetValue(TableView.EditFormShowModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "EditFormShowMode")]
		[Category("Editing")]
		public MarkupExtension EditFormShowMode_Source { get { return GetSource_(TableView.EditFormShowModeProperty); } set { SetSource(TableView.EditFormShowModeProperty, value); } }
		/// <summary>
		/// Non-generic IList under FixedBottomRowsProperty. The setter passes along whatever list
		/// reference it gets; this class neither copies nor wraps it.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FixedBottomRows")]
		[Category("Options Layout")]
		public IList FixedBottomRows { get { return GetValue<IList>(TableView.FixedBottomRowsProperty, typeof(TableView)); } set { SetValue(TableView.FixedBottomRowsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "FixedBottomRows")]
		[Category("Options Layout")]
		public MarkupExtension FixedBottomRows_Source { get { return GetSource_(TableView.FixedBottomRowsProperty); } set { SetSource(TableView.FixedBottomRowsProperty, value); } }
		/// <summary>
		/// Double in "Options Layout". Its sibling FixedLineWidth is filed under "Appearance ", so
		/// the two fixed-line sizes appear in different property-grid groups.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FixedLineHeight")]
		[Category("Options Layout")]
		public double FixedLineHeight { get { return GetValue<double>(TableView.FixedLineHeightProperty, typeof(TableView)); } set { SetValue(TableView.FixedLineHeightProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "FixedLineHeight")]
		[Category("Options Layout")]
		public MarkupExtension FixedLineHeight_Source { get { return GetSource_(TableView.FixedLineHeightProperty); } set { SetSource(TableView.FixedLineHeightProperty, value); } }
		/// <summary>
		/// Double under FixedLineWidthProperty in "Appearance ", stored independently of
		/// FixedLineHeight.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FixedLineWidth")]
		[Category("Appearance ")]
		public double FixedLineWidth { get { return GetValue<double>(TableView.FixedLineWidthProperty, typeof(TableView)); } set { SetValue(TableView.FixedLineWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "FixedLineWidth")]
		[Category("Appearance ")]
		public MarkupExtension FixedLineWidth_Source { get { return GetSource_(TableView.FixedLineWidthProperty); } set { SetSource(TableView.FixedLineWidthProperty, value); } }
		/// <summary>
		/// Top counterpart of FixedBottomRows, also an IList passed straight to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "FixedTopRows")]
		[Category("Options Layout")]
		public IList FixedTopRows { get { return GetValue<IList>(TableView.FixedTopRowsProperty, typeof(TableView)); } set { SetValue(TableView.FixedTopRowsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "FixedTopRows")]
		[Category("Options Layout")]
		public MarkupExtension FixedTopRows_Source { get { return GetSource_(TableView.FixedTopRowsProperty); } set { SetSource(TableView.FixedTopRowsProperty, value); } }
		/// <summary>
		/// DataTemplate under ConditionalFormattingManagerServiceTemplateProperty.
		/// AllowConditionalFormattingManager further down is a separate boolean key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ConditionalFormattingManagerServiceTemplate")]
		[Category("Appearance ")]
		public DataTemplate ConditionalFormattingManagerServiceTemplate { get { return GetValue<DataTemplate>(TableView.ConditionalFormattingManagerServiceTemplateProperty, typeof(TableView)); } set { SetValue(TableView.ConditionalFormattingManagerServiceTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ConditionalFormattingManagerServiceTemplate")]
		[Category("Appearance ")]
		public MarkupExtension ConditionalFormattingManagerServiceTemplate_Source { get { return GetSource_(TableView.ConditionalFormattingManagerServiceTemplateProperty); } set { SetSource(TableView.ConditionalFormattingManagerServiceTemplateProperty, value); } }
		/// <summary>
		/// The type name is fully qualified because this file has no using directive for
		/// DevExpress.Xpf.Core.ConditionalFormatting. The four predefined-format members share that
		/// type but not a key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PredefinedColorScaleFormats")]
		[Category("Conditional Formatting")]
		public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedColorScaleFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TableView.PredefinedColorScaleFormatsProperty, typeof(TableView)); } set { SetValue(TableView.PredefinedColorScaleFormatsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PredefinedColorScaleFormats")]
		[Category("Conditional Formatting")]
		public MarkupExtension PredefinedColorScaleFormats_Source { get { return GetSource_(TableView.PredefinedColorScaleFormatsProperty); } set { SetSource(TableView.PredefinedColorScaleFormatsProperty, value); } }
		/// <summary>
		/// FormatInfoCollection under PredefinedDataBarFormatsProperty, kept separately from the
		/// color-scale set above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PredefinedDataBarFormats")]
		[Category("Conditional Formatting")]
		public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedDataBarFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TableView.PredefinedDataBarFormatsProperty, typeof(TableView)); } set { SetValue(TableView.PredefinedDataBarFormatsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PredefinedDataBarFormats")]
		[Category("Conditional Formatting")]
		public MarkupExtension PredefinedDataBarFormats_Source { get { return GetSource_(TableView.PredefinedDataBarFormatsProperty); } set { SetSource(TableView.PredefinedDataBarFormatsProperty, value); } }
		/// <summary>
		/// General predefined formats, the same collection type stored under
		/// PredefinedFormatsProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PredefinedFormats")]
		[Category("Conditional Formatting")]
		public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TableView.PredefinedFormatsProperty, typeof(TableView)); } set { SetValue(TableView.PredefinedFormatsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PredefinedFormats")]
		[Category("Conditional Formatting")]
		public MarkupExtension PredefinedFormats_Source { get { return GetSource_(TableView.PredefinedFormatsProperty); } set { SetSource(TableView.PredefinedFormatsProperty, value); } }
		/// <summary>
		/// Icon-set formats, the last of the four FormatInfoCollection members.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PredefinedIconSetFormats")]
		[Category("Conditional Formatting")]
		public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedIconSetFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TableView.PredefinedIconSetFormatsProperty, typeof(TableView)); } set { SetValue(TableView.PredefinedIconSetFormatsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PredefinedIconSetFormats")]
		[Category("Conditional Formatting")]
		public MarkupExtension PredefinedIconSetFormats_Source { get { return GetSource_(TableView.PredefinedIconSetFormatsProperty); } set { SetSource(TableView.PredefinedIconSetFormatsProperty, value); } }
		/// <summary>
		/// Double in "Appearance " under SwitchToCompactModeWidthProperty. A value like 600 is
		/// forwarded unchanged; no comparison against the control's width happens in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "SwitchToCompactModeWidth")]
		[Category("Appearance ")]
		public double SwitchToCompactModeWidth { get { return GetValue<double>(TableView.SwitchToCompactModeWidthProperty, typeof(TableView)); } set { SetValue(TableView.SwitchToCompactModeWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "SwitchToCompactModeWidth")]
		[Category("Appearance ")]
		public MarkupExtension SwitchToCompactModeWidth_Source { get { return GetSource_(TableView.SwitchToCompactModeWidthProperty); } set { SetSource(TableView.SwitchToCompactModeWidthProperty, value); } }
		/// <summary>
		/// Nullable enum, so null can be assigned and read back through
		/// GetValue&lt;ScrollBarAnnotationMode?&gt;. The enum shares the property's name and
		/// resolves as a type in the generic argument.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ScrollBarAnnotationMode")]
		[Category("Appearance ")]
		public ScrollBarAnnotationMode? ScrollBarAnnotationMode { get { return GetValue<ScrollBarAnnotationMode?>(TableView.ScrollBarAnnotationModeProperty, typeof(TableView)); } set { SetValue(TableView.ScrollBarAnnotationModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ScrollBarAnnotationMode")]
		[Category("Appearance ")]
		public MarkupExtension ScrollBarAnnotationMode_Source { get { return GetSource_(TableView.ScrollBarAnnotationModeProperty); } set { SetSource(TableView.ScrollBarAnnotationModeProperty, value); } }
		/// <summary>
		/// Boolean in "Conditional Formatting" under
		/// AnimateConditionalFormattingTransitionProperty, set apart from the Duration members that
		/// follow.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AnimateConditionalFormattingTransition")]
		[Category("Conditional Formatting")]
		public bool AnimateConditionalFormattingTransition { get { return GetValue<bool>(TableView.AnimateConditionalFormattingTransitionProperty, typeof(TableView)); } set { SetValue(TableView.AnimateConditionalFormattingTransitionProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AnimateConditionalFormattingTransition")]
		[Category("Conditional Formatting")]
		public MarkupExtension AnimateConditionalFormattingTransition_Source { get { return GetSource_(TableView.AnimateConditionalFormattingTransitionProperty); } set { SetSource(TableView.AnimateConditionalFormattingTransitionProperty, value); } }
		/// <summary>
		/// A WPF Duration can hold a TimeSpan or the special values Automatic and Forever. For
		/// example, new Duration(TimeSpan.FromMilliseconds(300)) is forwarded as is to
		/// ConditionalFormattingTransitionDurationProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ConditionalFormattingTransitionDuration")]
		[Category("Conditional Formatting")]
		public Duration ConditionalFormattingTransitionDuration { get { return GetValue<Duration>(TableView.ConditionalFormattingTransitionDurationProperty, typeof(TableView)); } set { SetValue(TableView.ConditionalFormattingTransitionDurationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ConditionalFormattingTransitionDuration")]
		[Category("Conditional Formatting")]
		public MarkupExtension ConditionalFormattingTransitionDuration_Source { get { return GetSource_(TableView.ConditionalFormattingTransitionDurationProperty); } set { SetSource(TableView.ConditionalFormattingTransitionDurationProperty, value); } }
		/// <summary>
		/// Duration under DataUpdateAnimationHideDurationProperty. It is one of three independent
		/// timing keys; Show and Hold follow.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DataUpdateAnimationHideDuration")]
		[Category("Conditional Formatting")]
		public Duration DataUpdateAnimationHideDuration { get { return GetValue<Duration>(TableView.DataUpdateAnimationHideDurationProperty, typeof(TableView)); } set { SetValue(TableView.DataUpdateAnimationHideDurationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "DataUpdateAnimationHideDuration")]
		[Category("Conditional Formatting")]
		public MarkupExtension DataUpdateAnimationHideDuration_Source { get { return GetSource_(TableView.DataUpdateAnimationHideDurationProperty); } set { SetSource(TableView.DataUpdateAnimationHideDurationProperty, value); } }
		/// <summary>
		/// Duration under DataUpdateAnimationShowDurationProperty, set independently of Hide and
		/// Hold.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DataUpdateAnimationShowDuration")]
		[Category("Conditional Formatting")]
		public Duration DataUpdateAnimationShowDuration { get { return GetValue<Duration>(TableView.DataUpdateAnimationShowDurationProperty, typeof(TableView)); } set { SetValue(TableView.DataUpdateAnimationShowDurationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "DataUpdateAnimationShowDuration")]
		[Category("Conditional Formatting")]
		public MarkupExtension DataUpdateAnimationShowDuration_Source { get { return GetSource_(TableView.DataUpdateAnimationShowDurationProperty); } set { SetSource(TableView.DataUpdateAnimationShowDurationProperty, value); } }
		/// <summary>
		/// Duration under DataUpdateAnimationHoldDurationProperty, the third of the data-update
		/// timings.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "DataUpdateAnimationHoldDuration")]
		[Category("Conditional Formatting")]
		public Duration DataUpdateAnimationHoldDuration { get { return GetValue<Duration>(TableView.DataUpdateAnimationHoldDurationProperty, typeof(TableView)); } set { SetValue(TableView.DataUpdateAnimationHoldDurationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "DataUpdateAnimationHoldDuration")]
		[Category("Conditional Formatting")]
		public MarkupExtension DataUpdateAnimationHoldDuration_Source { get { return GetSource_(TableView.DataUpdateAnimationHoldDurationProperty); } set { SetSource(TableView.DataUpdateAnimationHoldDurationProperty, value); } }
		/// <summary>
		/// Style under AutoFilterRowCellStyleProperty in "Appearance ", separate from the
		/// ShowAutoFilterRow switch in "Options Filter".
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AutoFilterRowCellStyle")]
		[Category("Appearance ")]
		public Style AutoFilterRowCellStyle { get { return GetValue<Style>(TableView.AutoFilterRowCellStyleProperty, typeof(TableView)); } set { SetValue(TableView.AutoFilterRowCellStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AutoFilterRowCellStyle")]
		[Category("Appearance ")]
		public MarkupExtension AutoFilterRowCellStyle_Source { get { return GetSource_(TableView.AutoFilterRowCellStyleProperty); } set { SetSource(TableView.AutoFilterRowCellStyleProperty, value); } }
		/// <summary>
		/// This member is the first of three "Conditional Formatting" booleans that each control a
		/// separate key: the data-update menu, the formatting menu and the manager.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowDataUpdateFormatConditionMenu")]
		[Category("Conditional Formatting")]
		public bool AllowDataUpdateFormatConditionMenu { get { return GetValue<bool>(TableView.AllowDataUpdateFormatConditionMenuProperty, typeof(TableView)); } set { SetValue(TableView.AllowDataUpdateFormatConditionMenuProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowDataUpdateFormatConditionMenu")]
		[Category("Conditional Formatting")]
		public MarkupExtension AllowDataUpdateFormatConditionMenu_Source { get { return GetSource_(TableView.AllowDataUpdateFormatConditionMenuProperty); } set { SetSource(TableView.AllowDataUpdateFormatConditionMenuProperty, value); } }
		/// <summary>
		/// Boolean under AllowConditionalFormattingMenuProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowConditionalFormattingMenu")]
		[Category("Conditional Formatting")]
		public bool AllowConditionalFormattingMenu { get { return GetValue<bool>(TableView.AllowConditionalFormattingMenuProperty, typeof(TableView)); } set { SetValue(TableView.AllowConditionalFormattingMenuProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowConditionalFormattingMenu")]
		[Category("Conditional Formatting")]
		public MarkupExtension AllowConditionalFormattingMenu_Source { get { return GetSource_(TableView.AllowConditionalFormattingMenuProperty); } set { SetSource(TableView.AllowConditionalFormattingMenuProperty, value); } }
		/// <summary>
		/// Boolean under AllowConditionalFormattingManagerProperty, independent of the manager
		/// template stored earlier.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowConditionalFormattingManager")]
		[Category("Conditional Formatting")]
		public bool AllowConditionalFormattingManager { get { return GetValue<bool>(TableView.AllowConditionalFormattingManagerProperty, typeof(TableView)); } set { SetValue(TableView.AllowConditionalFormattingManagerProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowConditionalFormattingManager")]
		[Category("Conditional Formatting")]
		public MarkupExtension AllowConditionalFormattingManager_Source { get { return GetSource_(TableView.AllowConditionalFormattingManagerProperty); } set { SetSource(TableView.AllowConditionalFormattingManagerProperty, value); } }
		/// <summary>
		/// Boolean under UseConstantDataBarAnimationSpeedProperty, the last conditional-formatting
		/// switch.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "UseConstantDataBarAnimationSpeed")]
		[Category("Conditional Formatting")]
		public bool UseConstantDataBarAnimationSpeed { get { return GetValue<bool>(TableView.UseConstantDataBarAnimationSpeedProperty, typeof(TableView)); } set { SetValue(TableView.UseConstantDataBarAnimationSpeedProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "UseConstantDataBarAnimationSpeed")]
		[Category("Conditional Formatting")]
		public MarkupExtension UseConstantDataBarAnimationSpeed_Source { get { return GetSource_(TableView.UseConstantDataBarAnimationSpeedProperty); } set { SetSource(TableView.UseConstantDataBarAnimationSpeedProperty, value); } }
		/// <summary>
		/// Navigation boolean filed under "Options Bands"; the vertical counterpart below has its
		/// own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowAdvancedHorizontalNavigation")]
		[Category("Options Bands")]
		public bool AllowAdvancedHorizontalNavigation { get { return GetValue<bool>(TableView.AllowAdvancedHorizontalNavigationProperty, typeof(TableView)); } set { SetValue(TableView.AllowAdvancedHorizontalNavigationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowAdvancedHorizontalNavigation")]
		[Category("Options Bands")]
		public MarkupExtension AllowAdvancedHorizontalNavigation_Source { get { return GetSource_(TableView.AllowAdvancedHorizontalNavigationProperty); } set { SetSource(TableView.AllowAdvancedHorizontalNavigationProperty, value); } }
		/// <summary>
		/// Boolean under AllowAdvancedVerticalNavigationProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowAdvancedVerticalNavigation")]
		[Category("Options Bands")]
		public bool AllowAdvancedVerticalNavigation { get { return GetValue<bool>(TableView.AllowAdvancedVerticalNavigationProperty, typeof(TableView)); } set { SetValue(TableView.AllowAdvancedVerticalNavigationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowAdvancedVerticalNavigation")]
		[Category("Options Bands")]
		public MarkupExtension AllowAdvancedVerticalNavigation_Source { get { return GetSource_(TableView.AllowAdvancedVerticalNavigationProperty); } set { SetSource(TableView.AllowAdvancedVerticalNavigationProperty, value); } }
		/// <summary>
		/// Boolean in "Options Layout" under AllowCellMergeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowCellMerge")]
		[Category("Options Layout")]
		public bool AllowCellMerge { get { return GetValue<bool>(TableView.AllowCellMergeProperty, typeof(TableView)); } set { SetValue(TableView.AllowCellMergeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowCellMerge")]
		[Category("Options Layout")]
		public MarkupExtension AllowCellMerge_Source { get { return GetSource_(TableView.AllowCellMergeProperty); } set { SetSource(TableView.AllowCellMergeProperty, value); } }
		/// <summary>
		/// Boolean in "Options Behavior" under AllowHorizontalScrollingVirtualizationProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowHorizontalScrollingVirtualization")]
		[Category("Options Behavior")]
		public bool AllowHorizontalScrollingVirtualization { get { return GetValue<bool>(TableView.AllowHorizontalScrollingVirtualizationProperty, typeof(TableView)); } set { SetValue(TableView.AllowHorizontalScrollingVirtualizationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowHorizontalScrollingVirtualization")]
		[Category("Options Behavior")]
		public MarkupExtension AllowHorizontalScrollingVirtualization_Source { get { return GetSource_(TableView.AllowHorizontalScrollingVirtualizationProperty); } set { SetSource(TableView.AllowHorizontalScrollingVirtualizationProperty, value); } }
		/// <summary>
		/// This member opens the "Options Selection" group. Each selection member (this boolean,
		/// the group-row checkbox flag and the selector column width) has its own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowCheckBoxSelectorColumn")]
		[Category("Options Selection")]
		public bool ShowCheckBoxSelectorColumn { get { return GetValue<bool>(TableView.ShowCheckBoxSelectorColumnProperty, typeof(TableView)); } set { SetValue(TableView.ShowCheckBoxSelectorColumnProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowCheckBoxSelectorColumn")]
		[Category("Options Selection")]
		public MarkupExtension ShowCheckBoxSelectorColumn_Source { get { return GetSource_(TableView.ShowCheckBoxSelectorColumnProperty); } set { SetSource(TableView.ShowCheckBoxSelectorColumnProperty, value); } }
		/// <summary>
		/// Boolean in "Options View" under AllowPerPixelScrollingProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowPerPixelScrolling")]
		[Category("Options View")]
		public bool AllowPerPixelScrolling { get { return GetValue<bool>(TableView.AllowPerPixelScrollingProperty, typeof(TableView)); } set { SetValue(TableView.AllowPerPixelScrollingProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowPerPixelScrolling")]
		[Category("Options View")]
		public MarkupExtension AllowPerPixelScrolling_Source { get { return GetSource_(TableView.AllowPerPixelScrollingProperty); } set { SetSource(TableView.AllowPerPixelScrollingProperty, value); } }
		/// <summary>
		/// Boolean under RetainSelectionOnClickOutsideCheckBoxSelectorProperty, stored
		/// independently of ShowCheckBoxSelectorColumn.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RetainSelectionOnClickOutsideCheckBoxSelector")]
		[Category("Options Selection")]
		public bool RetainSelectionOnClickOutsideCheckBoxSelector { get { return GetValue<bool>(TableView.RetainSelectionOnClickOutsideCheckBoxSelectorProperty, typeof(TableView)); } set { SetValue(TableView.RetainSelectionOnClickOutsideCheckBoxSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "RetainSelectionOnClickOutsideCheckBoxSelector")]
		[Category("Options Selection")]
		public MarkupExtension RetainSelectionOnClickOutsideCheckBoxSelector_Source { get { return GetSource_(TableView.RetainSelectionOnClickOutsideCheckBoxSelectorProperty); } set { SetSource(TableView.RetainSelectionOnClickOutsideCheckBoxSelectorProperty, value); } }
		/// <summary>
		/// Boolean under UseIndicatorForSelectionProperty, which this class does not tie to
		/// ShowIndicator.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "UseIndicatorForSelection")]
		[Category("Options Selection")]
		public bool UseIndicatorForSelection { get { return GetValue<bool>(TableView.UseIndicatorForSelectionProperty, typeof(TableView)); } set { SetValue(TableView.UseIndicatorForSelectionProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "UseIndicatorForSelection")]
		[Category("Options Selection")]
		public MarkupExtension UseIndicatorForSelection_Source { get { return GetSource_(TableView.UseIndicatorForSelectionProperty); } set { SetSource(TableView.UseIndicatorForSelectionProperty, value); } }
		/// <summary>
		/// This member opens the print block. Its members mirror screen settings such as AutoWidth
		/// and ShowGroupFooters but use their own keys, so a style can print differently from what
		/// it shows.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintAutoWidth")]
		[Category("Options Print")]
		public bool PrintAutoWidth { get { return GetValue<bool>(TableView.PrintAutoWidthProperty, typeof(TableView)); } set { SetValue(TableView.PrintAutoWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintAutoWidth")]
		[Category("Options Print")]
		public MarkupExtension PrintAutoWidth_Source { get { return GetSource_(TableView.PrintAutoWidthProperty); } set { SetSource(TableView.PrintAutoWidthProperty, value); } }
		/// <summary>
		/// Print boolean under PrintColumnHeadersProperty; PrintBandHeaders is a separate key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintColumnHeaders")]
		[Category("Options Print")]
		public bool PrintColumnHeaders { get { return GetValue<bool>(TableView.PrintColumnHeadersProperty, typeof(TableView)); } set { SetValue(TableView.PrintColumnHeadersProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintColumnHeaders")]
		[Category("Options Print")]
		public MarkupExtension PrintColumnHeaders_Source { get { return GetSource_(TableView.PrintColumnHeadersProperty); } set { SetSource(TableView.PrintColumnHeadersProperty, value); } }
		/// <summary>
		/// Print boolean under PrintGroupFootersProperty, independent of ShowGroupFooters.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintGroupFooters")]
		[Category("Options Print")]
		public bool PrintGroupFooters { get { return GetValue<bool>(TableView.PrintGroupFootersProperty, typeof(TableView)); } set { SetValue(TableView.PrintGroupFootersProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintGroupFooters")]
		[Category("Options Print")]
		public MarkupExtension PrintGroupFooters_Source { get { return GetSource_(TableView.PrintGroupFootersProperty); } set { SetSource(TableView.PrintGroupFootersProperty, value); } }
		/// <summary>
		/// Reuses the GroupSummaryDisplayMode enum under a print-only key, in "Appearance Print"
		/// rather than "Options Print".
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintGroupSummaryDisplayMode")]
		[Category("Appearance Print")]
		public GroupSummaryDisplayMode PrintGroupSummaryDisplayMode { get { return GetValue<GroupSummaryDisplayMode>(TableView.PrintGroupSummaryDisplayModeProperty, typeof(TableView)); } set { SetValue(TableView.PrintGroupSummaryDisplayModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintGroupSummaryDisplayMode")]
		[Category("Appearance Print")]
		public MarkupExtension PrintGroupSummaryDisplayMode_Source { get { return GetSource_(TableView.PrintGroupSummaryDisplayModeProperty); } set { SetSource(TableView.PrintGroupSummaryDisplayModeProperty, value); } }
		/// <summary>
		/// DataTemplate under PrintRowTemplateProperty, apart from the on-screen DataRowTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintRowTemplate")]
		[Category("Appearance Print")]
		public DataTemplate PrintRowTemplate { get { return GetValue<DataTemplate>(TableView.PrintRowTemplateProperty, typeof(TableView)); } set { SetValue(TableView.PrintRowTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintRowTemplate")]
		[Category("Appearance Print")]
		public MarkupExtension PrintRowTemplate_Source { get { return GetSource_(TableView.PrintRowTemplateProperty); } set { SetSource(TableView.PrintRowTemplateProperty, value); } }
		/// <summary>
		/// DataTemplate under PrintGroupFooterTemplateProperty; PrintGroupFooterStyle further down
		/// is a separate Style key.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintGroupFooterTemplate")]
		[Category("Appearance Print")]
		public DataTemplate PrintGroupFooterTemplate { get { return GetValue<DataTemplate>(TableView.PrintGroupFooterTemplateProperty, typeof(TableView)); } set { SetValue(TableView.PrintGroupFooterTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintGroupFooterTemplate")]
		[Category("Appearance Print")]
		public MarkupExtension PrintGroupFooterTemplate_Source { get { return GetSource_(TableView.PrintGroupFooterTemplateProperty); } set { SetSource(TableView.PrintGroupFooterTemplateProperty, value); } }
		/// <summary>
		/// DefaultBoolean, like the other two detail-printing members below, so each takes that
		/// enum's members rather than bool.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowPrintEmptyDetails")]
		[Category("Options Print")]
		public DefaultBoolean AllowPrintEmptyDetails { get { return GetValue<DefaultBoolean>(TableView.AllowPrintEmptyDetailsProperty, typeof(TableView)); } set { SetValue(TableView.AllowPrintEmptyDetailsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowPrintEmptyDetails")]
		[Category("Options Print")]
		public MarkupExtension AllowPrintEmptyDetails_Source { get { return GetSource_(TableView.AllowPrintEmptyDetailsProperty); } set { SetSource(TableView.AllowPrintEmptyDetailsProperty, value); } }
		/// <summary>
		/// DefaultBoolean under AllowPrintDetailsProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowPrintDetails")]
		[Category("Options Print")]
		public DefaultBoolean AllowPrintDetails { get { return GetValue<DefaultBoolean>(TableView.AllowPrintDetailsProperty, typeof(TableView)); } set { SetValue(TableView.AllowPrintDetailsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowPrintDetails")]
		[Category("Options Print")]
		public MarkupExtension AllowPrintDetails_Source { get { return GetSource_(TableView.AllowPrintDetailsProperty); } set { SetSource(TableView.AllowPrintDetailsProperty, value); } }
		/// <summary>
		/// DefaultBoolean under PrintAllDetailsProperty, the third detail-printing member.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintAllDetails")]
		[Category("Options Print")]
		public DefaultBoolean PrintAllDetails { get { return GetValue<DefaultBoolean>(TableView.PrintAllDetailsProperty, typeof(TableView)); } set { SetValue(TableView.PrintAllDetailsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintAllDetails")]
		[Category("Options Print")]
		public MarkupExtension PrintAllDetails_Source { get { return GetSource_(TableView.PrintAllDetailsProperty); } set { SetSource(TableView.PrintAllDetailsProperty, value); } }
		/// <summary>
		/// Plain bool under PrintBandHeadersProperty, unlike the DefaultBoolean detail switches
		/// just above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintBandHeaders")]
		[Category("Options Print")]
		public bool PrintBandHeaders { get { return GetValue<bool>(TableView.PrintBandHeadersProperty, typeof(TableView)); } set { SetValue(TableView.PrintBandHeadersProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintBandHeaders")]
		[Category("Options Print")]
		public MarkupExtension PrintBandHeaders_Source { get { return GetSource_(TableView.PrintBandHeadersProperty); } set { SetSource(TableView.PrintBandHeadersProperty, value); } }
		/// <summary>
		/// Double under PrintDetailBottomIndentProperty; the top indent below is stored separately.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintDetailBottomIndent")]
		[Category("Appearance Print")]
		public double PrintDetailBottomIndent { get { return GetValue<double>(TableView.PrintDetailBottomIndentProperty, typeof(TableView)); } set { SetValue(TableView.PrintDetailBottomIndentProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintDetailBottomIndent")]
		[Category("Appearance Print")]
		public MarkupExtension PrintDetailBottomIndent_Source { get { return GetSource_(TableView.PrintDetailBottomIndentProperty); } set { SetSource(TableView.PrintDetailBottomIndentProperty, value); } }
		/// <summary>
		/// Double under PrintDetailTopIndentProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintDetailTopIndent")]
		[Category("Appearance Print")]
		public double PrintDetailTopIndent { get { return GetValue<double>(TableView.PrintDetailTopIndentProperty, typeof(TableView)); } set { SetValue(TableView.PrintDetailTopIndentProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintDetailTopIndent")]
		[Category("Appearance Print")]
		public MarkupExtension PrintDetailTopIndent_Source { get { return GetSource_(TableView.PrintDetailTopIndentProperty); } set { SetSource(TableView.PrintDetailTopIndentProperty, value); } }
		/// <summary>
		/// Print boolean under AllowPrintColumnHeaderImageProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowPrintColumnHeaderImage")]
		[Category("Options Print")]
		public bool AllowPrintColumnHeaderImage { get { return GetValue<bool>(TableView.AllowPrintColumnHeaderImageProperty, typeof(TableView)); } set { SetValue(TableView.AllowPrintColumnHeaderImageProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowPrintColumnHeaderImage")]
		[Category("Options Print")]
		public MarkupExtension AllowPrintColumnHeaderImage_Source { get { return GetSource_(TableView.AllowPrintColumnHeaderImageProperty); } set { SetSource(TableView.AllowPrintColumnHeaderImageProperty, value); } }
		/// <summary>
		/// Selection boolean under ShowCheckBoxSelectorInGroupRowProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowCheckBoxSelectorInGroupRow")]
		[Category("Options Selection")]
		public bool ShowCheckBoxSelectorInGroupRow { get { return GetValue<bool>(TableView.ShowCheckBoxSelectorInGroupRowProperty, typeof(TableView)); } set { SetValue(TableView.ShowCheckBoxSelectorInGroupRowProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowCheckBoxSelectorInGroupRow")]
		[Category("Options Selection")]
		public MarkupExtension ShowCheckBoxSelectorInGroupRow_Source { get { return GetSource_(TableView.ShowCheckBoxSelectorInGroupRowProperty); } set { SetSource(TableView.ShowCheckBoxSelectorInGroupRowProperty, value); } }
		/// <summary>
		/// Double under CheckBoxSelectorColumnWidthProperty, forwarded without range checks.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "CheckBoxSelectorColumnWidth")]
		[Category("Options Selection")]
		public double CheckBoxSelectorColumnWidth { get { return GetValue<double>(TableView.CheckBoxSelectorColumnWidthProperty, typeof(TableView)); } set { SetValue(TableView.CheckBoxSelectorColumnWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "CheckBoxSelectorColumnWidth")]
		[Category("Options Selection")]
		public MarkupExtension CheckBoxSelectorColumnWidth_Source { get { return GetSource_(TableView.CheckBoxSelectorColumnWidthProperty); } set { SetSource(TableView.CheckBoxSelectorColumnWidthProperty, value); } }
		/// <summary>
		/// Marked Obsolete, Browsable(false) and EditorBrowsable(Never). Code that reads or writes
		/// this member compiles with an obsolete-member warning, and the member stays out of
		/// designers and code completion, although it still forwards to MultiSelectModeProperty
		/// like the others.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "MultiSelectMode")]
		[Obsolete("Use the DataControlBase.SelectionMode property instead")] [Browsable(false)] [EditorBrowsable(EditorBrowsableState.Never)]
		[Category("Options Selection")]
		public TableViewSelectMode MultiSelectMode { get { return GetValue<TableViewSelectMode>(TableView.MultiSelectModeProperty, typeof(TableView)); } set { SetValue(TableView.MultiSelectModeProperty, value); } }
		/// <summary>
		/// Source twin carrying the same obsolete and hiding attributes in a different order. Order
		/// does not matter, so both members behave alike for tooling and the compiler.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "MultiSelectMode")]
		[Obsolete("Use the DataControlBase.SelectionMode property instead")] [Category("Options Selection")] [EditorBrowsable(EditorBrowsableState.Never)] [Browsable(false)]
		public MarkupExtension MultiSelectMode_Source { get { return GetSource_(TableView.MultiSelectModeProperty); } set { SetSource(TableView.MultiSelectModeProperty, value); } }
		/// <summary>
		/// This member is the first of four "Editing" booleans, each with its own key, for
		/// double-click, Enter, F2 and the update and cancel buttons.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowEditFormOnDoubleClick")]
		[Category("Editing")]
		public bool ShowEditFormOnDoubleClick { get { return GetValue<bool>(TableView.ShowEditFormOnDoubleClickProperty, typeof(TableView)); } set { SetValue(TableView.ShowEditFormOnDoubleClickProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowEditFormOnDoubleClick")]
		[Category("Editing")]
		public MarkupExtension ShowEditFormOnDoubleClick_Source { get { return GetSource_(TableView.ShowEditFormOnDoubleClickProperty); } set { SetSource(TableView.ShowEditFormOnDoubleClickProperty, value); } }
		/// <summary>
		/// Boolean under ShowEditFormOnEnterKeyProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowEditFormOnEnterKey")]
		[Category("Editing")]
		public bool ShowEditFormOnEnterKey { get { return GetValue<bool>(TableView.ShowEditFormOnEnterKeyProperty, typeof(TableView)); } set { SetValue(TableView.ShowEditFormOnEnterKeyProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowEditFormOnEnterKey")]
		[Category("Editing")]
		public MarkupExtension ShowEditFormOnEnterKey_Source { get { return GetSource_(TableView.ShowEditFormOnEnterKeyProperty); } set { SetSource(TableView.ShowEditFormOnEnterKeyProperty, value); } }
		/// <summary>
		/// Boolean under ShowEditFormOnF2KeyProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowEditFormOnF2Key")]
		[Category("Editing")]
		public bool ShowEditFormOnF2Key { get { return GetValue<bool>(TableView.ShowEditFormOnF2KeyProperty, typeof(TableView)); } set { SetValue(TableView.ShowEditFormOnF2KeyProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowEditFormOnF2Key")]
		[Category("Editing")]
		public MarkupExtension ShowEditFormOnF2Key_Source { get { return GetSource_(TableView.ShowEditFormOnF2KeyProperty); } set { SetSource(TableView.ShowEditFormOnF2KeyProperty, value); } }
		/// <summary>
		/// Boolean under ShowEditFormUpdateCancelButtonsProperty, the last of the edit-form
		/// switches.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowEditFormUpdateCancelButtons")]
		[Category("Editing")]
		public bool ShowEditFormUpdateCancelButtons { get { return GetValue<bool>(TableView.ShowEditFormUpdateCancelButtonsProperty, typeof(TableView)); } set { SetValue(TableView.ShowEditFormUpdateCancelButtonsProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "ShowEditFormUpdateCancelButtons")]
		[Category("Editing")]
		public MarkupExtension ShowEditFormUpdateCancelButtons_Source { get { return GetSource_(TableView.ShowEditFormUpdateCancelButtonsProperty); } set { SetSource(TableView.ShowEditFormUpdateCancelButtonsProperty, value); } }
		/// <summary>
		/// Nullable enum whose type shares the property's name, so null is a legal value alongside
		/// the enum members. The generic argument UseLightweightTemplates? resolves to the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "UseLightweightTemplates")]
		[Category("Options View")]
		public UseLightweightTemplates? UseLightweightTemplates { get { return GetValue<UseLightweightTemplates?>(TableView.UseLightweightTemplatesProperty, typeof(TableView)); } set { SetValue(TableView.UseLightweightTemplatesProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "UseLightweightTemplates")]
		[Category("Options View")]
		public MarkupExtension UseLightweightTemplates_Source { get { return GetSource_(TableView.UseLightweightTemplatesProperty); } set { SetSource(TableView.UseLightweightTemplatesProperty, value); } }
		/// <summary>
		/// Boolean in "Options Behavior" under AutoMoveRowFocusProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AutoMoveRowFocus")]
		[Category("Options Behavior")]
		public bool AutoMoveRowFocus { get { return GetValue<bool>(TableView.AutoMoveRowFocusProperty, typeof(TableView)); } set { SetValue(TableView.AutoMoveRowFocusProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AutoMoveRowFocus")]
		[Category("Options Behavior")]
		public MarkupExtension AutoMoveRowFocus_Source { get { return GetSource_(TableView.AutoMoveRowFocusProperty); } set { SetSource(TableView.AutoMoveRowFocusProperty, value); } }
		/// <summary>
		/// Fully qualified as DevExpress.Xpf.Core.BestFitMode because that namespace is not
		/// imported. The "BestFit" category groups this member with BestFitMaxRowCount, BestFitArea
		/// and AllowBestFit.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "BestFitMode")]
		[Category("BestFit")]
		public DevExpress.Xpf.Core.BestFitMode BestFitMode { get { return GetValue<DevExpress.Xpf.Core.BestFitMode>(TableView.BestFitModeProperty, typeof(TableView)); } set { SetValue(TableView.BestFitModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "BestFitMode")]
		[Category("BestFit")]
		public MarkupExtension BestFitMode_Source { get { return GetSource_(TableView.BestFitModeProperty); } set { SetSource(TableView.BestFitModeProperty, value); } }
		/// <summary>
		/// Int under BestFitMaxRowCountProperty. A value such as -1 or 0 passes through unchanged;
		/// its meaning is decided by TableView.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "BestFitMaxRowCount")]
		[Category("BestFit")]
		public int BestFitMaxRowCount { get { return GetValue<int>(TableView.BestFitMaxRowCountProperty, typeof(TableView)); } set { SetValue(TableView.BestFitMaxRowCountProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "BestFitMaxRowCount")]
		[Category("BestFit")]
		public MarkupExtension BestFitMaxRowCount_Source { get { return GetSource_(TableView.BestFitMaxRowCountProperty); } set { SetSource(TableView.BestFitMaxRowCountProperty, value); } }
		/// <summary>
		/// Enum under BestFitAreaProperty. The enum shares the property's name and resolves as a
		/// type in the generic argument.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "BestFitArea")]
		[Category("BestFit")]
		public BestFitArea BestFitArea { get { return GetValue<BestFitArea>(TableView.BestFitAreaProperty, typeof(TableView)); } set { SetValue(TableView.BestFitAreaProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "BestFitArea")]
		[Category("BestFit")]
		public MarkupExtension BestFitArea_Source { get { return GetSource_(TableView.BestFitAreaProperty); } set { SetSource(TableView.BestFitAreaProperty, value); } }
		/// <summary>
		/// Boolean under AllowBestFitProperty, stored separately from the BestFit mode, area and
		/// row-count members.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowBestFit")]
		[Category("BestFit")]
		public bool AllowBestFit { get { return GetValue<bool>(TableView.AllowBestFitProperty, typeof(TableView)); } set { SetValue(TableView.AllowBestFitProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowBestFit")]
		[Category("BestFit")]
		public MarkupExtension AllowBestFit_Source { get { return GetSource_(TableView.AllowBestFitProperty); } set { SetSource(TableView.AllowBestFitProperty, value); } }
		/// <summary>
		/// Style under PrintGroupFooterStyleProperty, used alongside PrintGroupFooterTemplate but
		/// stored separately from it.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintGroupFooterStyle")]
		[Category("Appearance Print")]
		public Style PrintGroupFooterStyle { get { return GetValue<Style>(TableView.PrintGroupFooterStyleProperty, typeof(TableView)); } set { SetValue(TableView.PrintGroupFooterStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintGroupFooterStyle")]
		[Category("Appearance Print")]
		public MarkupExtension PrintGroupFooterStyle_Source { get { return GetSource_(TableView.PrintGroupFooterStyleProperty); } set { SetSource(TableView.PrintGroupFooterStyleProperty, value); } }
		/// <summary>
		/// Print Style under PrintColumnHeaderStyleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintColumnHeaderStyle")]
		[Category("Appearance Print")]
		public Style PrintColumnHeaderStyle { get { return GetValue<Style>(TableView.PrintColumnHeaderStyleProperty, typeof(TableView)); } set { SetValue(TableView.PrintColumnHeaderStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintColumnHeaderStyle")]
		[Category("Appearance Print")]
		public MarkupExtension PrintColumnHeaderStyle_Source { get { return GetSource_(TableView.PrintColumnHeaderStyleProperty); } set { SetSource(TableView.PrintColumnHeaderStyleProperty, value); } }
		/// <summary>
		/// Print Style under PrintBandHeaderStyleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PrintBandHeaderStyle")]
		[Category("Appearance Print")]
		public Style PrintBandHeaderStyle { get { return GetValue<Style>(TableView.PrintBandHeaderStyleProperty, typeof(TableView)); } set { SetValue(TableView.PrintBandHeaderStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PrintBandHeaderStyle")]
		[Category("Appearance Print")]
		public MarkupExtension PrintBandHeaderStyle_Source { get { return GetSource_(TableView.PrintBandHeaderStyleProperty); } set { SetSource(TableView.PrintBandHeaderStyleProperty, value); } }
		/// <summary>
		/// DataTemplate under RowIndicatorContentTemplateProperty in "Appearance ".
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowIndicatorContentTemplate")]
		[Category("Appearance ")]
		public DataTemplate RowIndicatorContentTemplate { get { return GetValue<DataTemplate>(TableView.RowIndicatorContentTemplateProperty, typeof(TableView)); } set { SetValue(TableView.RowIndicatorContentTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "RowIndicatorContentTemplate")]
		[Category("Appearance ")]
		public MarkupExtension RowIndicatorContentTemplate_Source { get { return GetSource_(TableView.RowIndicatorContentTemplateProperty); } set { SetSource(TableView.RowIndicatorContentTemplateProperty, value); } }
		/// <summary>
		/// Boolean in "Options View" under AllowScrollAnimationProperty. ScrollAnimationMode and
		/// ScrollAnimationDuration are separate keys, so all three can be set independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "AllowScrollAnimation")]
		[Category("Options View")]
		public bool AllowScrollAnimation { get { return GetValue<bool>(TableView.AllowScrollAnimationProperty, typeof(TableView)); } set { SetValue(TableView.AllowScrollAnimationProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "AllowScrollAnimation")]
		[Category("Options View")]
		public MarkupExtension AllowScrollAnimation_Source { get { return GetSource_(TableView.AllowScrollAnimationProperty); } set { SetSource(TableView.AllowScrollAnimationProperty, value); } }
		/// <summary>
		/// Fully qualified as DevExpress.Export.PasteMode because that namespace is not imported,
		/// and filed under "Options Copy".
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "PasteMode")]
		[Category("Options Copy")]
		public DevExpress.Export.PasteMode PasteMode { get { return GetValue<DevExpress.Export.PasteMode>(TableView.PasteModeProperty, typeof(TableView)); } set { SetValue(TableView.PasteModeProperty, value); } }
		[DXTypedStyleDescription(typeof(TableView), "PasteMode")]
		[Category("Options Copy")]
		public MarkupExtension PasteMode_Source { get { return GetSource_(TableView.PasteModeProperty); } set { SetSource(TableView.PasteModeProperty, value); } }
		/// <summary>
		/// Custom add and remove accessors mean the class has no backing delegate field.
		/// Subscribing calls AddHandler with TableView.InitNewRowEvent, and unsubscribing calls
		/// RemoveHandler with the same key. Because the accessors are explicit, C# does not allow
		/// raising InitNewRow directly from this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "InitNewRow")]
		[Category("Data")]
		public event InitNewRowEventHandler InitNewRow { add { AddHandler(TableView.InitNewRowEvent, value); } remove { RemoveHandler(TableView.InitNewRowEvent, value); } }
		/// <summary>
		/// Forwards subscription to AddHandler and RemoveHandler under
		/// ScrollBarAnnotationsCreatingEvent. It has no Category attribute, so a property grid
		/// lists it under "Misc".
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ScrollBarAnnotationsCreating")]
		public event ScrollBarAnnotationsCreatingEventHandler ScrollBarAnnotationsCreating { add { AddHandler(TableView.ScrollBarAnnotationsCreatingEvent, value); } remove { RemoveHandler(TableView.ScrollBarAnnotationsCreatingEvent, value); } }
		/// <summary>
		/// Handler registration for RowDoubleClickEvent in "Behavior". It works the same way as
		/// InitNewRow: no delegate is stored in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "RowDoubleClick")]
		[Category("Behavior")]
		public event RowDoubleClickEventHandler RowDoubleClick { add { AddHandler(TableView.RowDoubleClickEvent, value); } remove { RemoveHandler(TableView.RowDoubleClickEvent, value); } }
		/// <summary>
		/// Forwards CustomBestFit handlers to CustomBestFitEvent under the "BestFit" category, next
		/// to the best-fit properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "CustomBestFit")]
		[Category("BestFit")]
		public event CustomBestFitEventHandler CustomBestFit { add { AddHandler(TableView.CustomBestFitEvent, value); } remove { RemoveHandler(TableView.CustomBestFitEvent, value); } }
		/// <summary>
		/// Forwards ShowingGroupFooter handlers to ShowingGroupFooterEvent through the inherited
		/// AddHandler and RemoveHandler.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "ShowingGroupFooter")]
		[Category("Behavior")]
		public event ShowingGroupFooterEventHandler ShowingGroupFooter { add { AddHandler(TableView.ShowingGroupFooterEvent, value); } remove { RemoveHandler(TableView.ShowingGroupFooterEvent, value); } }
		/// <summary>
		/// Forwards CustomScrollAnimation handlers to CustomScrollAnimationEvent, filed under
		/// "Options View" with the scroll animation properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(TableView), "CustomScrollAnimation")]
		[Category("Options View")]
		public event CustomScrollAnimationEventHandler CustomScrollAnimation { add { AddHandler(TableView.CustomScrollAnimationEvent, value); } remove { RemoveHandler(TableView.CustomScrollAnimationEvent, value); } }
	}
}
