/*
 * Exposes PivotGridControl's dependency properties as strongly typed members of a style object, so
 * a style for that control can be filled in with ordinary property syntax. GetTargetType names
 * PivotGridControl as the type the style applies to. Each typed property passes the matching
 * PivotGridControl dependency-property identifier to inherited base methods: the getter calls
 * GetValue with a type argument and the control type, and the setter calls SetValue with the new
 * value. All but the last typed property have a twin ending in _Source, which reads and writes a
 * MarkupExtension for the same identifier through GetSource_ and SetSource. The members shown hold
 * no state of their own, so every read and write goes through the inherited methods.
 */
using System;
using System.Windows.Markup;

#pragma warning disable 1591
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
	public partial class PivotGridControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		#region static properties
		/// <summary>
		/// Reports the control type this style is built for. Every identifier used by the
		/// properties below is a static member of PivotGridControl, which is the type returned
		/// here, so the two must match.
		/// </summary>
		protected override Type GetTargetType() {
			// typeof is resolved at compile time, so this always returns the same Type object and
			// allocates nothing per call.
			return typeof(PivotGridControl);
		}
		#endregion

		#region AllowConditionalFormattingManager
		/// <summary>
		/// The description attribute pairs the member with PivotGridControl and a property name
		/// given as a string literal. A rename of the C# property does not change that string, so
		/// both must be edited together. The Category string groups the member in a property grid.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowConditionalFormattingManager")]
		[System.ComponentModel.Category("Conditional Formatting")]
		public bool AllowConditionalFormattingManager {
			// Passes both the dependency-property identifier and typeof(PivotGridControl) to the
			// inherited generic GetValue. The result comes back already typed as bool through the
			// type argument, so no cast appears here.
			get { return GetValue<bool>(PivotGridControl.AllowConditionalFormattingManagerProperty, typeof(PivotGridControl)); }
			// The value is forwarded to SetValue unchanged. Nothing here checks it, so both true
			// and false reach the base class as given.
			set { SetValue(PivotGridControl.AllowConditionalFormattingManagerProperty, value); }
		}
		/// <summary>
		/// This companion carries the same description and category attributes as the typed member
		/// above it, so a property grid lists the two under the same name and group. It stores a
		/// MarkupExtension against the same identifier instead of a plain bool.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowConditionalFormattingManager")]
		[System.ComponentModel.Category("Conditional Formatting")]
		public System.Windows.Markup.MarkupExtension AllowConditionalFormattingManager_Source {
			// Reads through GetSource_ using the same identifier as the typed getter. Because of
			// that shared key, the typed member and this _Source member address one property of
			// the control rather than two.
			get { return GetSource_(PivotGridControl.AllowConditionalFormattingManagerProperty); }
			// Stores the MarkupExtension through SetSource. A null argument is passed on as it is,
			// because no check is made at this level.
			set { SetSource(PivotGridControl.AllowConditionalFormattingManagerProperty, value); }
		}
		#endregion
		#region AllowConditionalFormattingMenu
		/// <summary>
		/// Follows the same shape as the previous region: a bool member and a MarkupExtension
		/// member, both keyed by PivotGridControl.AllowConditionalFormattingMenuProperty and
		/// grouped under "Conditional Formatting".
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowConditionalFormattingMenu")]
		[System.ComponentModel.Category("Conditional Formatting")]
		public bool AllowConditionalFormattingMenu {
			// If the identifier named here and the one in the setter ever differed, reads and
			// writes would target different control properties. Every pair in this class keeps
			// them identical.
			get { return GetValue<bool>(PivotGridControl.AllowConditionalFormattingMenuProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowConditionalFormattingMenuProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowConditionalFormattingMenu")]
		[System.ComponentModel.Category("Conditional Formatting")]
		public System.Windows.Markup.MarkupExtension AllowConditionalFormattingMenu_Source {
			get { return GetSource_(PivotGridControl.AllowConditionalFormattingMenuProperty); }
			set { SetSource(PivotGridControl.AllowConditionalFormattingMenuProperty, value); }
		}
		#endregion
		#region AllowCrossGroupVariation
		/// <summary>
		/// Placed under the "Data Options" category rather than the customization group used by
		/// most neighbours. Category affects only how designers group the member; the read and
		/// write path is the same.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowCrossGroupVariation")]
		[System.ComponentModel.Category("Data Options")]
		public bool AllowCrossGroupVariation {
			// This getter goes through the same generic GetValue path as the others, with bool as
			// the type argument.
			get { return GetValue<bool>(PivotGridControl.AllowCrossGroupVariationProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowCrossGroupVariationProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowCrossGroupVariation")]
		[System.ComponentModel.Category("Data Options")]
		public System.Windows.Markup.MarkupExtension AllowCrossGroupVariation_Source {
			get { return GetSource_(PivotGridControl.AllowCrossGroupVariationProperty); }
			set { SetSource(PivotGridControl.AllowCrossGroupVariationProperty, value); }
		}
		#endregion
		#region AllowCustomizationForm
		/// <summary>
		/// Opens the run of members grouped under "Customization Options". Each of them wraps a
		/// PivotGridControl identifier whose name ends in Property, following the pattern Name plus
		/// Property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowCustomizationForm")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowCustomizationForm {
			// The typed getter and setter name the identifier as a static field of
			// PivotGridControl. If the control ever drops that field, this file no longer
			// compiles, which keeps the two types in step.
			get { return GetValue<bool>(PivotGridControl.AllowCustomizationFormProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowCustomizationFormProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowCustomizationForm")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowCustomizationForm_Source {
			get { return GetSource_(PivotGridControl.AllowCustomizationFormProperty); }
			set { SetSource(PivotGridControl.AllowCustomizationFormProperty, value); }
		}
		#endregion
		#region AllowDrag
		/// <summary>
		/// This region is a bool member with a MarkupExtension companion, both keyed by
		/// PivotGridControl.AllowDragProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowDrag")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowDrag {
			get { return GetValue<bool>(PivotGridControl.AllowDragProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowDragProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowDrag")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowDrag_Source {
			get { return GetSource_(PivotGridControl.AllowDragProperty); }
			set { SetSource(PivotGridControl.AllowDragProperty, value); }
		}
		#endregion
		#region AllowDragInCustomizationForm
		/// <summary>
		/// The string in the description attribute must match this member name exactly, as it does
		/// for the others. Here it is the longer compound name, not the shorter AllowDrag above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowDragInCustomizationForm")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowDragInCustomizationForm {
			get { return GetValue<bool>(PivotGridControl.AllowDragInCustomizationFormProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowDragInCustomizationFormProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowDragInCustomizationForm")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowDragInCustomizationForm_Source {
			get { return GetSource_(PivotGridControl.AllowDragInCustomizationFormProperty); }
			set { SetSource(PivotGridControl.AllowDragInCustomizationFormProperty, value); }
		}
		#endregion
		#region AllowExpand
		/// <summary>
		/// The AllowExpand identifier is separate from the AllowExpandOnDoubleClick identifier in
		/// the next region. Setting one through this style does not set the other, because each
		/// accessor names only its own identifier.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowExpand")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowExpand {
			get { return GetValue<bool>(PivotGridControl.AllowExpandProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowExpandProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowExpand")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowExpand_Source {
			get { return GetSource_(PivotGridControl.AllowExpandProperty); }
			set { SetSource(PivotGridControl.AllowExpandProperty, value); }
		}
		#endregion
		#region AllowExpandOnDoubleClick
		/// <summary>
		/// Same pattern again, keyed by PivotGridControl.AllowExpandOnDoubleClickProperty under
		/// "Customization Options".
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowExpandOnDoubleClick")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowExpandOnDoubleClick {
			get { return GetValue<bool>(PivotGridControl.AllowExpandOnDoubleClickProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowExpandOnDoubleClickProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowExpandOnDoubleClick")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowExpandOnDoubleClick_Source {
			get { return GetSource_(PivotGridControl.AllowExpandOnDoubleClickProperty); }
			set { SetSource(PivotGridControl.AllowExpandOnDoubleClickProperty, value); }
		}
		#endregion
		#region AllowFilter
		/// <summary>
		/// The AllowFilter member and the AllowFilterInFieldList member further down use separate
		/// identifiers. Each is read and written on its own.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowFilter")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowFilter {
			get { return GetValue<bool>(PivotGridControl.AllowFilterProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowFilterProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowFilter")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowFilter_Source {
			get { return GetSource_(PivotGridControl.AllowFilterProperty); }
			set { SetSource(PivotGridControl.AllowFilterProperty, value); }
		}
		#endregion
		#region AllowFilterInFieldList
		/// <summary>
		/// Keyed by PivotGridControl.AllowFilterInFieldListProperty. The shape and category match
		/// the previous region.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowFilterInFieldList")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowFilterInFieldList {
			get { return GetValue<bool>(PivotGridControl.AllowFilterInFieldListProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowFilterInFieldListProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowFilterInFieldList")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowFilterInFieldList_Source {
			get { return GetSource_(PivotGridControl.AllowFilterInFieldListProperty); }
			set { SetSource(PivotGridControl.AllowFilterInFieldListProperty, value); }
		}
		#endregion
		#region AllowHideFields
		/// <summary>
		/// Unlike the bool members above, this one is typed with the AllowHideFieldsType enum. The
		/// type argument given to GetValue changes to match, and the attributes and the _Source
		/// companion follow the same pattern.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowHideFields")]
		[System.ComponentModel.Category("Customization Options")]
		public DevExpress.Xpf.PivotGrid.AllowHideFieldsType AllowHideFields {
			// The enum type is written out with its full namespace in both the property type and
			// the type argument. The two must name the same type, because the value returned by
			// GetValue is returned directly from the property.
			get { return GetValue<DevExpress.Xpf.PivotGrid.AllowHideFieldsType>(PivotGridControl.AllowHideFieldsProperty, typeof(PivotGridControl)); }
			// Any value of the enum type is forwarded, including one cast from an integer that has
			// no named member. No range check is made before SetValue.
			set { SetValue(PivotGridControl.AllowHideFieldsProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowHideFields")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowHideFields_Source {
			get { return GetSource_(PivotGridControl.AllowHideFieldsProperty); }
			set { SetSource(PivotGridControl.AllowHideFieldsProperty, value); }
		}
		#endregion
#pragma warning disable 684
		#region AllowMRUFilterList
		/// <summary>
		/// This region sits inside a warning-suppression block. The accessors still follow the
		/// usual pattern, and the category here is "Behavior Options" instead of the customization
		/// group around it.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowMRUFilterList")]
		[System.ComponentModel.Category("Behavior Options")]
		public bool AllowMRUFilterList {
			// The same generic read applies, with bool as the type argument and
			// PivotGridControl.AllowMRUFilterListProperty as the key.
			get { return GetValue<bool>(PivotGridControl.AllowMRUFilterListProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowMRUFilterListProperty, value); }
		}
		/// <summary>
		/// The companion uses the same "Behavior Options" category as its typed partner, so a
		/// designer shows the two together.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowMRUFilterList")]
		[System.ComponentModel.Category("Behavior Options")]
		public System.Windows.Markup.MarkupExtension AllowMRUFilterList_Source {
			get { return GetSource_(PivotGridControl.AllowMRUFilterListProperty); }
			set { SetSource(PivotGridControl.AllowMRUFilterListProperty, value); }
		}
		#endregion
#pragma warning restore 684
		#region AllowPrefilter
		/// <summary>
		/// This member is back under "Customization Options" after the suppression block closes. It
		/// is keyed by PivotGridControl.AllowPrefilterProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowPrefilter")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowPrefilter {
			get { return GetValue<bool>(PivotGridControl.AllowPrefilterProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowPrefilterProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowPrefilter")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowPrefilter_Source {
			get { return GetSource_(PivotGridControl.AllowPrefilterProperty); }
			set { SetSource(PivotGridControl.AllowPrefilterProperty, value); }
		}
		#endregion
		#region AllowResizing
		/// <summary>
		/// A bool pair keyed by PivotGridControl.AllowResizingProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowResizing")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowResizing {
			get { return GetValue<bool>(PivotGridControl.AllowResizingProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowResizingProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowResizing")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowResizing_Source {
			get { return GetSource_(PivotGridControl.AllowResizingProperty); }
			set { SetSource(PivotGridControl.AllowResizingProperty, value); }
		}
		#endregion
		#region AllowSort
		/// <summary>
		/// AllowSort, AllowSortBySummary and AllowSortInFieldList each have their own identifier.
		/// Setting one through this style leaves the other two untouched at this level.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowSort")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowSort {
			get { return GetValue<bool>(PivotGridControl.AllowSortProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowSortProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowSort")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowSort_Source {
			get { return GetSource_(PivotGridControl.AllowSortProperty); }
			set { SetSource(PivotGridControl.AllowSortProperty, value); }
		}
		#endregion
		#region AllowSortBySummary
		/// <summary>
		/// Keyed by PivotGridControl.AllowSortBySummaryProperty; the shape matches the surrounding
		/// bool pairs.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowSortBySummary")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowSortBySummary {
			get { return GetValue<bool>(PivotGridControl.AllowSortBySummaryProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowSortBySummaryProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowSortBySummary")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowSortBySummary_Source {
			get { return GetSource_(PivotGridControl.AllowSortBySummaryProperty); }
			set { SetSource(PivotGridControl.AllowSortBySummaryProperty, value); }
		}
		#endregion
		#region AllowSortInFieldList
		/// <summary>
		/// This is the last of the plain bool customization members before the data, best-fit,
		/// brush and chart groups begin.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowSortInFieldList")]
		[System.ComponentModel.Category("Customization Options")]
		public bool AllowSortInFieldList {
			get { return GetValue<bool>(PivotGridControl.AllowSortInFieldListProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.AllowSortInFieldListProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AllowSortInFieldList")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Windows.Markup.MarkupExtension AllowSortInFieldList_Source {
			get { return GetSource_(PivotGridControl.AllowSortInFieldListProperty); }
			set { SetSource(PivotGridControl.AllowSortInFieldListProperty, value); }
		}
		#endregion
		#region AutoExpandGroups
		/// <summary>
		/// This is the only member typed as a nullable bool. Three states can therefore be written
		/// through the setter: true, false and null.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AutoExpandGroups")]
		[System.ComponentModel.Category("Data Options")]
		public bool? AutoExpandGroups {
			// Because the type argument is bool?, callers reading this member must handle null as
			// well as the two bool values.
			get { return GetValue<bool?>(PivotGridControl.AutoExpandGroupsProperty, typeof(PivotGridControl)); }
			// A null assignment is forwarded to SetValue like any other value. This setter does
			// not turn null into false.
			set { SetValue(PivotGridControl.AutoExpandGroupsProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "AutoExpandGroups")]
		[System.ComponentModel.Category("Data Options")]
		public System.Windows.Markup.MarkupExtension AutoExpandGroups_Source {
			get { return GetSource_(PivotGridControl.AutoExpandGroupsProperty); }
			set { SetSource(PivotGridControl.AutoExpandGroupsProperty, value); }
		}
		#endregion
#pragma warning disable 684
		#region BestFitArea
		/// <summary>
		/// Opens the best-fit group, which sits inside its own warning-suppression block.
		/// BestFitArea is typed with the FieldBestFitArea enum, so the same unchecked forwarding of
		/// enum values applies as for AllowHideFields.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "BestFitArea")]
		[System.ComponentModel.Category("BestFit Options")]
		public DevExpress.Xpf.PivotGrid.FieldBestFitArea BestFitArea {
			get { return GetValue<DevExpress.Xpf.PivotGrid.FieldBestFitArea>(PivotGridControl.BestFitAreaProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.BestFitAreaProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "BestFitArea")]
		[System.ComponentModel.Category("BestFit Options")]
		public System.Windows.Markup.MarkupExtension BestFitArea_Source {
			get { return GetSource_(PivotGridControl.BestFitAreaProperty); }
			set { SetSource(PivotGridControl.BestFitAreaProperty, value); }
		}
		#endregion
		#region BestFitMaxRowCount
		/// <summary>
		/// This is the only int member. It keeps the usual pattern, with int as the type argument
		/// to GetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "BestFitMaxRowCount")]
		[System.ComponentModel.Category("BestFit Options")]
		public int BestFitMaxRowCount {
			// The getter returns whatever int the base method yields. This class adds no minimum
			// or maximum.
			get { return GetValue<int>(PivotGridControl.BestFitMaxRowCountProperty, typeof(PivotGridControl)); }
			// The value is passed through unchanged. For example, 500, 0 and -1 all reach SetValue
			// exactly as written, and any limit would have to come from the control or the base
			// class.
			set { SetValue(PivotGridControl.BestFitMaxRowCountProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "BestFitMaxRowCount")]
		[System.ComponentModel.Category("BestFit Options")]
		public System.Windows.Markup.MarkupExtension BestFitMaxRowCount_Source {
			get { return GetSource_(PivotGridControl.BestFitMaxRowCountProperty); }
			set { SetSource(PivotGridControl.BestFitMaxRowCountProperty, value); }
		}
		#endregion
		#region BestFitMode
		/// <summary>
		/// Typed with an enum from the core namespace rather than the pivot-grid namespace. The
		/// full namespace is written out in both the property type and the type argument.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "BestFitMode")]
		[System.ComponentModel.Category("BestFit Options")]
		public DevExpress.Xpf.Core.BestFitMode BestFitMode {
			get { return GetValue<DevExpress.Xpf.Core.BestFitMode>(PivotGridControl.BestFitModeProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.BestFitModeProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "BestFitMode")]
		[System.ComponentModel.Category("BestFit Options")]
		public System.Windows.Markup.MarkupExtension BestFitMode_Source {
			get { return GetSource_(PivotGridControl.BestFitModeProperty); }
			set { SetSource(PivotGridControl.BestFitModeProperty, value); }
		}
		#endregion
		#region CellBackground
		/// <summary>
		/// Opens the "Brushes" group. These members carry System.Windows.Media.Brush references
		/// rather than value types, so null is a possible value on both get and set.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellBackground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Media.Brush CellBackground {
			// GetValue is called with Brush as the type argument. Any Brush subclass stored for
			// this identifier comes back through the base Brush type.
			get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.CellBackgroundProperty, typeof(PivotGridControl)); }
			// The brush reference is forwarded as is. Whether it is frozen or shared is not
			// decided here.
			set { SetValue(PivotGridControl.CellBackgroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellBackground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Markup.MarkupExtension CellBackground_Source {
			get { return GetSource_(PivotGridControl.CellBackgroundProperty); }
			set { SetSource(PivotGridControl.CellBackgroundProperty, value); }
		}
		#endregion
		#region CellForeground
		/// <summary>
		/// CellForeground uses its own identifier, separate from CellBackground. The two brushes
		/// are set independently.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellForeground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Media.Brush CellForeground {
			get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.CellForegroundProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.CellForegroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellForeground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Markup.MarkupExtension CellForeground_Source {
			get { return GetSource_(PivotGridControl.CellForegroundProperty); }
			set { SetSource(PivotGridControl.CellForegroundProperty, value); }
		}
		#endregion
		#region CellSelectedBackground
		/// <summary>
		/// This is the selected-state counterpart of CellBackground, keyed by
		/// PivotGridControl.CellSelectedBackgroundProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellSelectedBackground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Media.Brush CellSelectedBackground {
			get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.CellSelectedBackgroundProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.CellSelectedBackgroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellSelectedBackground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Markup.MarkupExtension CellSelectedBackground_Source {
			get { return GetSource_(PivotGridControl.CellSelectedBackgroundProperty); }
			set { SetSource(PivotGridControl.CellSelectedBackgroundProperty, value); }
		}
		#endregion
		#region CellSelectedForeground
		/// <summary>
		/// The selected-state foreground brush follows the same Brush-typed pattern.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellSelectedForeground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Media.Brush CellSelectedForeground {
			get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.CellSelectedForegroundProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.CellSelectedForegroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellSelectedForeground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Markup.MarkupExtension CellSelectedForeground_Source {
			get { return GetSource_(PivotGridControl.CellSelectedForegroundProperty); }
			set { SetSource(PivotGridControl.CellSelectedForegroundProperty, value); }
		}
		#endregion
		#region CellStyle
		/// <summary>
		/// The value here is itself a System.Windows.Style, placed in the "Templates" category. A
		/// style object is stored as the value of a property inside this typed style.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellStyle")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Style CellStyle {
			// The getter returns the Style reference given by GetValue, and null stays possible as
			// for the brushes.
			get { return GetValue<System.Windows.Style>(PivotGridControl.CellStyleProperty, typeof(PivotGridControl)); }
			// The assigned Style is forwarded unchanged. This setter does not check whether that
			// style targets a compatible type.
			set { SetValue(PivotGridControl.CellStyleProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellStyle")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension CellStyle_Source {
			get { return GetSource_(PivotGridControl.CellStyleProperty); }
			set { SetSource(PivotGridControl.CellStyleProperty, value); }
		}
		#endregion
		#region CellTotalBackground
		/// <summary>
		/// Opens the four total-cell brushes: background, foreground, and the selected version of
		/// each. Each is keyed by its own PivotGridControl identifier.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalBackground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Media.Brush CellTotalBackground {
			get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.CellTotalBackgroundProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.CellTotalBackgroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalBackground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Markup.MarkupExtension CellTotalBackground_Source {
			get { return GetSource_(PivotGridControl.CellTotalBackgroundProperty); }
			set { SetSource(PivotGridControl.CellTotalBackgroundProperty, value); }
		}
		#endregion
		#region CellTotalForeground
		/// <summary>
		/// Keyed by PivotGridControl.CellTotalForegroundProperty; it is independent of the
		/// CellForeground member above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalForeground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Media.Brush CellTotalForeground {
			get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.CellTotalForegroundProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.CellTotalForegroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalForeground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Markup.MarkupExtension CellTotalForeground_Source {
			get { return GetSource_(PivotGridControl.CellTotalForegroundProperty); }
			set { SetSource(PivotGridControl.CellTotalForegroundProperty, value); }
		}
		#endregion
		#region CellTotalSelectedBackground
		/// <summary>
		/// This is the selected-state background for total cells, keyed separately from
		/// CellSelectedBackground.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalSelectedBackground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Media.Brush CellTotalSelectedBackground {
			get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.CellTotalSelectedBackgroundProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.CellTotalSelectedBackgroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalSelectedBackground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Markup.MarkupExtension CellTotalSelectedBackground_Source {
			get { return GetSource_(PivotGridControl.CellTotalSelectedBackgroundProperty); }
			set { SetSource(PivotGridControl.CellTotalSelectedBackgroundProperty, value); }
		}
		#endregion
		#region CellTotalSelectedForeground
		/// <summary>
		/// This is the last member of the "Brushes" group, keyed by
		/// PivotGridControl.CellTotalSelectedForegroundProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalSelectedForeground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Media.Brush CellTotalSelectedForeground {
			get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.CellTotalSelectedForegroundProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.CellTotalSelectedForegroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalSelectedForeground")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Markup.MarkupExtension CellTotalSelectedForeground_Source {
			get { return GetSource_(PivotGridControl.CellTotalSelectedForegroundProperty); }
			set { SetSource(PivotGridControl.CellTotalSelectedForegroundProperty, value); }
		}
		#endregion
		#region ChartAutoTranspose
		/// <summary>
		/// Opens the "ChartDataSource Options" group with a bool member. It follows the same read
		/// and write path as the bool members at the top of the class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "ChartAutoTranspose")]
		[System.ComponentModel.Category("ChartDataSource Options")]
		public bool ChartAutoTranspose {
			get { return GetValue<bool>(PivotGridControl.ChartAutoTransposeProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.ChartAutoTransposeProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "ChartAutoTranspose")]
		[System.ComponentModel.Category("ChartDataSource Options")]
		public System.Windows.Markup.MarkupExtension ChartAutoTranspose_Source {
			get { return GetSource_(PivotGridControl.ChartAutoTransposeProperty); }
			set { SetSource(PivotGridControl.ChartAutoTransposeProperty, value); }
		}
		#endregion
		#region ChartDataProvideMode
		/// <summary>
		/// Typed with the PivotChartDataProvideMode enum. This region closes the
		/// warning-suppression block that started at BestFitArea.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "ChartDataProvideMode")]
		[System.ComponentModel.Category("ChartDataSource Options")]
		public DevExpress.Xpf.PivotGrid.PivotChartDataProvideMode ChartDataProvideMode {
			get { return GetValue<DevExpress.Xpf.PivotGrid.PivotChartDataProvideMode>(PivotGridControl.ChartDataProvideModeProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.ChartDataProvideModeProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "ChartDataProvideMode")]
		[System.ComponentModel.Category("ChartDataSource Options")]
		public System.Windows.Markup.MarkupExtension ChartDataProvideMode_Source {
			get { return GetSource_(PivotGridControl.ChartDataProvideModeProperty); }
			set { SetSource(PivotGridControl.ChartDataProvideModeProperty, value); }
		}
		#endregion
#pragma warning restore 684
		#region ChartDataProvidePriority
		/// <summary>
		/// This member sits outside any suppression block. It is typed with the
		/// PivotChartDataProvidePriority enum and uses the same unchecked enum forwarding as the
		/// others.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "ChartDataProvidePriority")]
		[System.ComponentModel.Category("ChartDataSource Options")]
		public DevExpress.Xpf.PivotGrid.PivotChartDataProvidePriority ChartDataProvidePriority {
			get { return GetValue<DevExpress.Xpf.PivotGrid.PivotChartDataProvidePriority>(PivotGridControl.ChartDataProvidePriorityProperty, typeof(PivotGridControl)); }
			set { SetValue(PivotGridControl.ChartDataProvidePriorityProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "ChartDataProvidePriority")]
		[System.ComponentModel.Category("ChartDataSource Options")]
		public System.Windows.Markup.MarkupExtension ChartDataProvidePriority_Source {
			get { return GetSource_(PivotGridControl.ChartDataProvidePriorityProperty); }
			set { SetSource(PivotGridControl.ChartDataProvidePriorityProperty, value); }
		}
		#endregion
#pragma warning disable 684
		#region ChartFieldValuesProvideMode
		/// <summary>
		/// Sits in a warning-suppression block of its own and is typed with the
		/// PivotChartFieldValuesProvideMode enum. Only the typed get and set accessors are declared
		/// in this region.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PivotGridControl), "ChartFieldValuesProvideMode")]
		[System.ComponentModel.Category("ChartDataSource Options")]
		public DevExpress.Xpf.PivotGrid.PivotChartFieldValuesProvideMode ChartFieldValuesProvideMode {
			// The full enum type name appears in both the property type and the type argument, as
			// with the other enum members.
			get { return GetValue<DevExpress.Xpf.PivotGrid.PivotChartFieldValuesProvideMode>(PivotGridControl.ChartFieldValuesProvideModeProperty, typeof(PivotGridControl)); }
			// Forwards any value of the enum type to SetValue under
			// PivotGridControl.ChartFieldValuesProvideModeProperty without checking it.
			set { SetValue(PivotGridControl.ChartFieldValuesProvideModeProperty, value); }
		}
		#endregion
#pragma warning restore 684
	}
}
#pragma warning restore 1591
