/*
 * Gives a style object one strongly typed property for each setting of the DataViewBase view type,
 * and one event for each of its routed events. Each value property reads through the generic
 * GetValue, passing the matching DataViewBase dependency property and DataViewBase as owner type,
 * and writes through SetValue under that same key. Each value property also has a twin whose name
 * ends in _Source and whose type is MarkupExtension. The twin goes through GetSource_ and
 * SetSource on the same dependency property, so a setting can be written either as a plain value
 * or as a markup extension. Routed events are exposed as add/remove accessors that forward to
 * AddHandler and RemoveHandler with the DataViewBase event field. The class declares no fields, so
 * all storage lives in the ControlStyle base.
 */
namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Adds no state of its own: every accessor below forwards to GetValue, SetValue, GetSource_,
	/// SetSource, AddHandler or RemoveHandler, so changing how values are stored means changing
	/// those members, not this class.
	/// </summary>
	public class DataViewBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Reports DataViewBase as the element type this style targets. That is the same type every
		/// getter below passes as owner when it calls GetValue, so the target type and the owner
		/// argument name one class.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(DataViewBase);
		}
		/// <summary>
		/// The first of many pairs built to one pattern. This bool property and
		/// AllowColumnFiltering_Source both use DataViewBase.AllowColumnFilteringProperty as their
		/// key. Category places it under Options Filter in a property grid, and the description
		/// attribute ties it to the DataViewBase member of the same name.
		/// </summary>
		[System.ComponentModel.Category("Options Filter"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowColumnFiltering")]
		public bool AllowColumnFiltering {
			// The generic argument fixes the result type as bool. The second argument names
			// DataViewBase as the owner, so GetValue is told which class declares the dependency
			// property being read.
			get { return this.GetValue<bool>(DataViewBase.AllowColumnFilteringProperty, typeof(DataViewBase)); }
			// Passes the bool straight to SetValue under the same key the getter reads; the setter
			// does no check or conversion of its own.
			set { SetValue(DataViewBase.AllowColumnFilteringProperty, value); }
		}
		/// <summary>
		/// Twin of AllowColumnFiltering, typed MarkupExtension instead of bool. Because both use
		/// one dependency property key, a style that sets both gives two inputs for one
		/// DataViewBase setting, and SetValue and SetSource decide between them.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowColumnFiltering"), System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension AllowColumnFiltering_Source {
			// GetSource_ is asked for the same key SetSource writes, so reading this property
			// after setting it goes back to the store of the same dependency property.
			get { return GetSource_(DataViewBase.AllowColumnFilteringProperty); }
			// Any MarkupExtension subclass fits the declared type; this setter neither checks the
			// extension nor evaluates it, it only hands it on to SetSource.
			set { SetSource(DataViewBase.AllowColumnFilteringProperty, value); }
		}
		/// <summary>
		/// Bool setting in the Options Behavior group, keyed by AllowColumnMovingProperty. The
		/// obsolete AllowMoving further down uses a separate key, AllowMovingProperty, so setting
		/// one of them here does not write the other's key.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowColumnMoving")]
		public bool AllowColumnMoving {
			// Same read pattern as every value getter: the dependency property plus DataViewBase
			// as owner, with the result typed by the generic argument.
			get { return this.GetValue<bool>(DataViewBase.AllowColumnMovingProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowColumnMovingProperty, value); }
		}
		/// <summary>
		/// Markup-extension input for AllowColumnMovingProperty. It carries the same category and
		/// description as its value twin, so a designer lists the pair together.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowColumnMoving")]
		public System.Windows.Markup.MarkupExtension AllowColumnMoving_Source {
			get { return GetSource_(DataViewBase.AllowColumnMovingProperty); }
			set { SetSource(DataViewBase.AllowColumnMovingProperty, value); }
		}
		/// <summary>
		/// Bool setting keyed by AllowCommitOnValidationAttributeErrorProperty in Options Behavior.
		/// It shares the behaviour group with ShowValidationAttributeErrors further down, but each
		/// writes its own key.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowCommitOnValidationAttributeError")]
		public bool AllowCommitOnValidationAttributeError {
			// The generic argument and the stored value type must agree for this read to give a
			// bool. Both are bool here, matching the declared property type.
			get { return this.GetValue<bool>(DataViewBase.AllowCommitOnValidationAttributeErrorProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowCommitOnValidationAttributeErrorProperty, value); }
		}
		/// <summary>
		/// MarkupExtension input for the same validation-commit key as the bool above; SetSource
		/// receives it unchanged.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowCommitOnValidationAttributeError")]
		public System.Windows.Markup.MarkupExtension AllowCommitOnValidationAttributeError_Source {
			get { return GetSource_(DataViewBase.AllowCommitOnValidationAttributeErrorProperty); }
			set { SetSource(DataViewBase.AllowCommitOnValidationAttributeErrorProperty, value); }
		}
		/// <summary>
		/// Has only the description attribute and no Category, so a property grid puts it in its
		/// default group. The drag-and-drop members further down (AllowScrollingOnDrag,
		/// AutoExpandOnDrag, ShowDragDropHint and others) follow the same pattern of no category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowDragDrop")]
		public bool AllowDragDrop {
			// Reads AllowDragDropProperty with DataViewBase as owner. No caching happens in this
			// class, so each get calls GetValue afresh.
			get { return this.GetValue<bool>(DataViewBase.AllowDragDropProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowDragDropProperty, value); }
		}
		/// <summary>
		/// Twin of AllowDragDrop with the same description and likewise no Category, keeping the
		/// pair in one designer group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowDragDrop")]
		public System.Windows.Markup.MarkupExtension AllowDragDrop_Source {
			get { return GetSource_(DataViewBase.AllowDragDropProperty); }
			set { SetSource(DataViewBase.AllowDragDropProperty, value); }
		}
		/// <summary>
		/// The type is the nullable AllowedGroupFilters?, so null is a value a style can set,
		/// separate from every enum member. Category Options Filter.
		/// </summary>
		[System.ComponentModel.Category("Options Filter"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowedGroupFilters")]
		public DevExpress.Xpf.Editors.Filtering.AllowedGroupFilters? AllowedGroupFilters {
			// The generic argument is the nullable enum, so GetValue is asked for
			// AllowedGroupFilters? and can hand back null, which a plain enum type could not
			// carry.
			get { return this.GetValue<DevExpress.Xpf.Editors.Filtering.AllowedGroupFilters?>(DataViewBase.AllowedGroupFiltersProperty, typeof(DataViewBase)); }
			// Passes null as well as any enum value to SetValue; an undefined numeric value cast
			// to the enum also passes through, because the setter does no check.
			set { SetValue(DataViewBase.AllowedGroupFiltersProperty, value); }
		}
		/// <summary>
		/// Markup-extension twin for AllowedGroupFiltersProperty, usable when the nullable enum
		/// should come from an extension rather than a literal.
		/// </summary>
		[System.ComponentModel.Category("Options Filter"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowedGroupFilters")]
		public System.Windows.Markup.MarkupExtension AllowedGroupFilters_Source {
			get { return GetSource_(DataViewBase.AllowedGroupFiltersProperty); }
			set { SetSource(DataViewBase.AllowedGroupFiltersProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by AllowEditingProperty. Its twin follows, and both carry
		/// identical attributes.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowEditing")]
		public bool AllowEditing {
			get { return this.GetValue<bool>(DataViewBase.AllowEditingProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowEditingProperty, value); }
		}
		/// <summary>
		/// MarkupExtension form of AllowEditing; setting it and the bool above targets one
		/// dependency property.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowEditing")]
		public System.Windows.Markup.MarkupExtension AllowEditing_Source {
			get { return GetSource_(DataViewBase.AllowEditingProperty); }
			set { SetSource(DataViewBase.AllowEditingProperty, value); }
		}
		/// <summary>
		/// Uses DevExpress.Utils.DefaultBoolean rather than bool, so a style can give a value
		/// beyond true and false. Category Options Filter, next to AllowColumnFiltering and
		/// AllowedGroupFilters.
		/// </summary>
		[System.ComponentModel.Category("Options Filter"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowFilterEditor")]
		public DevExpress.Utils.DefaultBoolean AllowFilterEditor {
			// The generic argument is DefaultBoolean, which must match what is stored under
			// AllowFilterEditorProperty for the read to produce this type.
			get { return this.GetValue<DevExpress.Utils.DefaultBoolean>(DataViewBase.AllowFilterEditorProperty, typeof(DataViewBase)); }
			// SetValue receives whichever DefaultBoolean member is assigned; the setter applies no
			// mapping to bool.
			set { SetValue(DataViewBase.AllowFilterEditorProperty, value); }
		}
		/// <summary>
		/// Its attributes are listed in the reverse order from the value property above. Attribute
		/// order has no meaning in C#, so both still share one category and one description.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowFilterEditor"), System.ComponentModel.Category("Options Filter")]
		public System.Windows.Markup.MarkupExtension AllowFilterEditor_Source {
			get { return GetSource_(DataViewBase.AllowFilterEditorProperty); }
			set { SetSource(DataViewBase.AllowFilterEditorProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior, keyed by AllowLeaveFocusOnTabProperty, with the usual twin.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowLeaveFocusOnTab")]
		public bool AllowLeaveFocusOnTab {
			get { return this.GetValue<bool>(DataViewBase.AllowLeaveFocusOnTabProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowLeaveFocusOnTabProperty, value); }
		}
		/// <summary>
		/// Extension input for the tab-focus key; it goes through SetSource, not SetValue.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowLeaveFocusOnTab")]
		public System.Windows.Markup.MarkupExtension AllowLeaveFocusOnTab_Source {
			get { return GetSource_(DataViewBase.AllowLeaveFocusOnTabProperty); }
			set { SetSource(DataViewBase.AllowLeaveFocusOnTabProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by AllowLeaveInvalidEditorProperty. It is one of several
		/// editor and validation switches in this group, each with its own key.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowLeaveInvalidEditor")]
		public bool AllowLeaveInvalidEditor {
			get { return this.GetValue<bool>(DataViewBase.AllowLeaveInvalidEditorProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowLeaveInvalidEditorProperty, value); }
		}
		/// <summary>
		/// Markup-extension twin of AllowLeaveInvalidEditor; only the attribute order differs from
		/// its value twin.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowLeaveInvalidEditor"), System.ComponentModel.Category("Options Behavior")]
		public System.Windows.Markup.MarkupExtension AllowLeaveInvalidEditor_Source {
			get { return GetSource_(DataViewBase.AllowLeaveInvalidEditorProperty); }
			set { SetSource(DataViewBase.AllowLeaveInvalidEditorProperty, value); }
		}
		/// <summary>
		/// Bool keyed by AllowMoveColumnToDropAreaProperty, separate from AllowColumnMovingProperty
		/// above, so the two are set independently.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowMoveColumnToDropArea")]
		public bool AllowMoveColumnToDropArea {
			get { return this.GetValue<bool>(DataViewBase.AllowMoveColumnToDropAreaProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowMoveColumnToDropAreaProperty, value); }
		}
		/// <summary>
		/// Twin for AllowMoveColumnToDropAreaProperty, passed to SetSource as given.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowMoveColumnToDropArea")]
		public System.Windows.Markup.MarkupExtension AllowMoveColumnToDropArea_Source {
			get { return GetSource_(DataViewBase.AllowMoveColumnToDropAreaProperty); }
			set { SetSource(DataViewBase.AllowMoveColumnToDropAreaProperty, value); }
		}
		/// <summary>
		/// Obsolete and hidden by Browsable(false) and EditorBrowsable(Never), so code that uses it
		/// gets a compiler warning pointing to AllowColumnMoving, and designers and completion
		/// lists omit it. It still reads and writes its own AllowMovingProperty key.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("Instead use the AllowColumnMoving property."), System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowMoving")]
		public bool AllowMoving {
			// Although hidden, the getter works like any other and reads AllowMovingProperty, not
			// the AllowColumnMoving key named in the obsolete message.
			get { return this.GetValue<bool>(DataViewBase.AllowMovingProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowMovingProperty, value); }
		}
		/// <summary>
		/// Carries the same obsolete message and hiding attributes as AllowMoving, so the extension
		/// form is hidden and warned about in the same way.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("Instead use the AllowColumnMoving property."), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowMoving"), System.ComponentModel.Category("Options Behavior")]
		public System.Windows.Markup.MarkupExtension AllowMoving_Source {
			get { return GetSource_(DataViewBase.AllowMovingProperty); }
			set { SetSource(DataViewBase.AllowMovingProperty, value); }
		}
		/// <summary>
		/// Bool with no Category, keyed by AllowScrollingOnDragProperty; it is one of the
		/// drag-related members that share the default designer group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowScrollingOnDrag")]
		public bool AllowScrollingOnDrag {
			get { return this.GetValue<bool>(DataViewBase.AllowScrollingOnDragProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowScrollingOnDragProperty, value); }
		}
		/// <summary>
		/// MarkupExtension input for AllowScrollingOnDragProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowScrollingOnDrag")]
		public System.Windows.Markup.MarkupExtension AllowScrollingOnDrag_Source {
			get { return GetSource_(DataViewBase.AllowScrollingOnDragProperty); }
			set { SetSource(DataViewBase.AllowScrollingOnDragProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by AllowScrollToFocusedRowProperty. It is not tied to
		/// AutoScrollOnSorting, which is in Options View and has its own key.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowScrollToFocusedRow")]
		public bool AllowScrollToFocusedRow {
			get { return this.GetValue<bool>(DataViewBase.AllowScrollToFocusedRowProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowScrollToFocusedRowProperty, value); }
		}
		/// <summary>
		/// Twin of AllowScrollToFocusedRow, forwarding to SetSource under the same key.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowScrollToFocusedRow")]
		public System.Windows.Markup.MarkupExtension AllowScrollToFocusedRow_Source {
			get { return GetSource_(DataViewBase.AllowScrollToFocusedRowProperty); }
			set { SetSource(DataViewBase.AllowScrollToFocusedRowProperty, value); }
		}
		/// <summary>
		/// Bool without a category, keyed by AllowSortedDataDragDropProperty, apart from both
		/// AllowDragDrop and AllowSorting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowSortedDataDragDrop")]
		public bool AllowSortedDataDragDrop {
			get { return this.GetValue<bool>(DataViewBase.AllowSortedDataDragDropProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowSortedDataDragDropProperty, value); }
		}
		/// <summary>
		/// Extension input for AllowSortedDataDragDropProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowSortedDataDragDrop")]
		public System.Windows.Markup.MarkupExtension AllowSortedDataDragDrop_Source {
			get { return GetSource_(DataViewBase.AllowSortedDataDragDropProperty); }
			set { SetSource(DataViewBase.AllowSortedDataDragDropProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by AllowSortingProperty; the sort-clear option
		/// ColumnSortClearMode further down writes a different key.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowSorting")]
		public bool AllowSorting {
			get { return this.GetValue<bool>(DataViewBase.AllowSortingProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AllowSortingProperty, value); }
		}
		/// <summary>
		/// Twin for AllowSortingProperty, passed to SetSource as given.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AllowSorting")]
		public System.Windows.Markup.MarkupExtension AllowSorting_Source {
			get { return GetSource_(DataViewBase.AllowSortingProperty); }
			set { SetSource(DataViewBase.AllowSortingProperty, value); }
		}
		/// <summary>
		/// An int with no range check here, so a value such as -500 or int.MaxValue reaches
		/// SetValue unchanged. Any limits belong to the dependency property, not to this style.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AutoExpandDelayOnDrag")]
		public int AutoExpandDelayOnDrag {
			// The generic argument is int, which matches the declared type; GetValue receives
			// AutoExpandDelayOnDragProperty and the DataViewBase owner.
			get { return this.GetValue<int>(DataViewBase.AutoExpandDelayOnDragProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AutoExpandDelayOnDragProperty, value); }
		}
		/// <summary>
		/// Twin for AutoExpandDelayOnDragProperty. A numeric delay given through an extension
		/// reaches SetSource as the extension object, not as an int.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AutoExpandDelayOnDrag")]
		public System.Windows.Markup.MarkupExtension AutoExpandDelayOnDrag_Source {
			get { return GetSource_(DataViewBase.AutoExpandDelayOnDragProperty); }
			set { SetSource(DataViewBase.AutoExpandDelayOnDragProperty, value); }
		}
		/// <summary>
		/// Bool keyed by AutoExpandOnDragProperty; it pairs by name with AutoExpandDelayOnDrag
		/// above, but the two are separate keys set independently.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AutoExpandOnDrag")]
		public bool AutoExpandOnDrag {
			get { return this.GetValue<bool>(DataViewBase.AutoExpandOnDragProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AutoExpandOnDragProperty, value); }
		}
		/// <summary>
		/// MarkupExtension input for AutoExpandOnDragProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AutoExpandOnDrag")]
		public System.Windows.Markup.MarkupExtension AutoExpandOnDrag_Source {
			get { return GetSource_(DataViewBase.AutoExpandOnDragProperty); }
			set { SetSource(DataViewBase.AutoExpandOnDragProperty, value); }
		}
		/// <summary>
		/// Bool in the Options View group, keyed by AutoScrollOnSortingProperty.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AutoScrollOnSorting")]
		public bool AutoScrollOnSorting {
			get { return this.GetValue<bool>(DataViewBase.AutoScrollOnSortingProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.AutoScrollOnSortingProperty, value); }
		}
		/// <summary>
		/// Twin of AutoScrollOnSorting with the same Options View category.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "AutoScrollOnSorting")]
		public System.Windows.Markup.MarkupExtension AutoScrollOnSorting_Source {
			get { return GetSource_(DataViewBase.AutoScrollOnSortingProperty); }
			set { SetSource(DataViewBase.AutoScrollOnSortingProperty, value); }
		}
		/// <summary>
		/// First of the Style-typed members. The category string is "Appearance " exactly as
		/// written, and the other Appearance members use the same string, so all of them fall into
		/// one designer group.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CellStyle")]
		public System.Windows.Style CellStyle {
			// Reads a System.Windows.Style; null is a possible result of GetValue's generic read
			// for a reference type like this.
			get { return this.GetValue<System.Windows.Style>(DataViewBase.CellStyleProperty, typeof(DataViewBase)); }
			// Passes the Style reference as given, including null, to SetValue; no sealing or
			// validation happens in this setter.
			set { SetValue(DataViewBase.CellStyleProperty, value); }
		}
		/// <summary>
		/// Twin for CellStyleProperty; a resource-lookup extension, for instance, would be handed
		/// to SetSource rather than resolved here.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CellStyle")]
		public System.Windows.Markup.MarkupExtension CellStyle_Source {
			get { return GetSource_(DataViewBase.CellStyleProperty); }
			set { SetSource(DataViewBase.CellStyleProperty, value); }
		}
		/// <summary>
		/// DataTemplate setting in the Appearance group, keyed by CellTemplateProperty. It stands
		/// beside CellTemplateSelector, which has its own key.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CellTemplate")]
		public System.Windows.DataTemplate CellTemplate {
			// Typed read as DataTemplate under CellTemplateProperty with DataViewBase as owner.
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.CellTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.CellTemplateProperty, value); }
		}
		/// <summary>
		/// Extension input for CellTemplateProperty, passed unchanged to SetSource.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CellTemplate")]
		public System.Windows.Markup.MarkupExtension CellTemplate_Source {
			get { return GetSource_(DataViewBase.CellTemplateProperty); }
			set { SetSource(DataViewBase.CellTemplateProperty, value); }
		}
		/// <summary>
		/// Typed as DataTemplateSelector. It writes a key separate from CellTemplate, so a style
		/// may set either one or both, and neither setter clears the other.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CellTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector CellTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(DataViewBase.CellTemplateSelectorProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.CellTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Twin for CellTemplateSelectorProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CellTemplateSelector")]
		public System.Windows.Markup.MarkupExtension CellTemplateSelector_Source {
			get { return GetSource_(DataViewBase.CellTemplateSelectorProperty); }
			set { SetSource(DataViewBase.CellTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by CellToolTipTemplateProperty in Appearance.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CellToolTipTemplate")]
		public System.Windows.DataTemplate CellToolTipTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.CellToolTipTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.CellToolTipTemplateProperty, value); }
		}
		/// <summary>
		/// Markup-extension twin of CellToolTipTemplate; only the attribute order differs from the
		/// value property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CellToolTipTemplate"), System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension CellToolTipTemplate_Source {
			get { return GetSource_(DataViewBase.CellToolTipTemplateProperty); }
			set { SetSource(DataViewBase.CellToolTipTemplateProperty, value); }
		}
		/// <summary>
		/// Obsolete and hidden from the designer and from completion lists. Its message points to
		/// DataControlBase.ClipboardCopyMode, but this property still writes its own
		/// ClipboardCopyAllowedProperty key on DataViewBase.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ClipboardCopyAllowed"), System.ComponentModel.Category("Options Copy"), System.Obsolete("Use the DataControlBase.ClipboardCopyMode property instead")]
		public bool ClipboardCopyAllowed {
			// The read works despite the obsolete marking; only code that references this property
			// gets the compiler warning.
			get { return this.GetValue<bool>(DataViewBase.ClipboardCopyAllowedProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ClipboardCopyAllowedProperty, value); }
		}
		/// <summary>
		/// Twin carrying the same obsolete message and hiding attributes as ClipboardCopyAllowed.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("Use the DataControlBase.ClipboardCopyMode property instead"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ClipboardCopyAllowed"), System.ComponentModel.Category("Options Copy")]
		public System.Windows.Markup.MarkupExtension ClipboardCopyAllowed_Source {
			get { return GetSource_(DataViewBase.ClipboardCopyAllowedProperty); }
			set { SetSource(DataViewBase.ClipboardCopyAllowedProperty, value); }
		}
		/// <summary>
		/// The ClipboardCopyOptions enum in the Options Copy group. It is not obsolete, unlike its
		/// neighbours ClipboardCopyAllowed and ClipboardCopyWithHeaders.
		/// </summary>
		[System.ComponentModel.Category("Options Copy"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ClipboardCopyOptions")]
		public ClipboardCopyOptions ClipboardCopyOptions {
			// The generic argument is the ClipboardCopyOptions type; the property shares its name
			// with that type, which C# resolves by context.
			get { return this.GetValue<ClipboardCopyOptions>(DataViewBase.ClipboardCopyOptionsProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ClipboardCopyOptionsProperty, value); }
		}
		/// <summary>
		/// Twin for ClipboardCopyOptionsProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Copy"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ClipboardCopyOptions")]
		public System.Windows.Markup.MarkupExtension ClipboardCopyOptions_Source {
			get { return GetSource_(DataViewBase.ClipboardCopyOptionsProperty); }
			set { SetSource(DataViewBase.ClipboardCopyOptionsProperty, value); }
		}
		/// <summary>
		/// Hidden and obsolete like ClipboardCopyAllowed, with the same replacement message, but
		/// keyed by ClipboardCopyWithHeadersProperty.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("Use the DataControlBase.ClipboardCopyMode property instead"), System.ComponentModel.Category("Options Copy"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ClipboardCopyWithHeaders")]
		public bool ClipboardCopyWithHeaders {
			get { return this.GetValue<bool>(DataViewBase.ClipboardCopyWithHeadersProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ClipboardCopyWithHeadersProperty, value); }
		}
		/// <summary>
		/// Twin of ClipboardCopyWithHeaders with matching obsolete and hiding attributes.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("Use the DataControlBase.ClipboardCopyMode property instead"), System.ComponentModel.Category("Options Copy"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ClipboardCopyWithHeaders")]
		public System.Windows.Markup.MarkupExtension ClipboardCopyWithHeaders_Source {
			get { return GetSource_(DataViewBase.ClipboardCopyWithHeadersProperty); }
			set { SetSource(DataViewBase.ClipboardCopyWithHeadersProperty, value); }
		}
		/// <summary>
		/// ClipboardMode enum keyed by ClipboardModeProperty; the Category string here is
		/// Conditional Formatting, so a property grid lists it there and not with Options Copy.
		/// </summary>
		[System.ComponentModel.Category("Conditional Formatting"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ClipboardMode")]
		public ClipboardMode ClipboardMode {
			get { return this.GetValue<ClipboardMode>(DataViewBase.ClipboardModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ClipboardModeProperty, value); }
		}
		/// <summary>
		/// Twin for ClipboardModeProperty with the same category.
		/// </summary>
		[System.ComponentModel.Category("Conditional Formatting"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ClipboardMode")]
		public System.Windows.Markup.MarkupExtension ClipboardMode_Source {
			get { return GetSource_(DataViewBase.ClipboardModeProperty); }
			set { SetSource(DataViewBase.ClipboardModeProperty, value); }
		}
		/// <summary>
		/// Enum in Appearance keyed by ColumnChooserColumnDisplayModeProperty. It is one of several
		/// ColumnChooser members that each write their own key.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserColumnDisplayMode")]
		public ColumnChooserColumnDisplayMode ColumnChooserColumnDisplayMode {
			get { return this.GetValue<ColumnChooserColumnDisplayMode>(DataViewBase.ColumnChooserColumnDisplayModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnChooserColumnDisplayModeProperty, value); }
		}
		/// <summary>
		/// Extension input for the column chooser display mode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserColumnDisplayMode"), System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension ColumnChooserColumnDisplayMode_Source {
			get { return GetSource_(DataViewBase.ColumnChooserColumnDisplayModeProperty); }
			set { SetSource(DataViewBase.ColumnChooserColumnDisplayModeProperty, value); }
		}
		/// <summary>
		/// Hidden from the designer by Browsable(false) but not from code completion. It holds an
		/// IComparer of ColumnBase, so a style can supply a comparer object for this key.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserColumnsSortOrderComparer")]
		public System.Collections.Generic.IComparer<DevExpress.Xpf.Grid.ColumnBase> ColumnChooserColumnsSortOrderComparer {
			// The generic argument is the full IComparer<ColumnBase> type; the comparer object is
			// handed back as stored, and no comparison runs here.
			get { return this.GetValue<System.Collections.Generic.IComparer<DevExpress.Xpf.Grid.ColumnBase>>(DataViewBase.ColumnChooserColumnsSortOrderComparerProperty, typeof(DataViewBase)); }
			// Passes the comparer, or null, to SetValue; this class never calls Compare on it.
			set { SetValue(DataViewBase.ColumnChooserColumnsSortOrderComparerProperty, value); }
		}
		/// <summary>
		/// Twin of the comparer property, also hidden from the designer.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserColumnsSortOrderComparer"), System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension ColumnChooserColumnsSortOrderComparer_Source {
			get { return GetSource_(DataViewBase.ColumnChooserColumnsSortOrderComparerProperty); }
			set { SetSource(DataViewBase.ColumnChooserColumnsSortOrderComparerProperty, value); }
		}
		/// <summary>
		/// Hidden by Browsable(false). It holds an IColumnChooserFactory instance, a behaviour
		/// object rather than a visual setting, under ColumnChooserFactoryProperty.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserFactory")]
		public DevExpress.Xpf.Core.IColumnChooserFactory ColumnChooserFactory {
			// Reads the factory interface reference; this class only stores it and creates nothing
			// with it.
			get { return this.GetValue<DevExpress.Xpf.Core.IColumnChooserFactory>(DataViewBase.ColumnChooserFactoryProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnChooserFactoryProperty, value); }
		}
		/// <summary>
		/// Twin for ColumnChooserFactoryProperty, also hidden from the designer.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserFactory"), System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension ColumnChooserFactory_Source {
			get { return GetSource_(DataViewBase.ColumnChooserFactoryProperty); }
			set { SetSource(DataViewBase.ColumnChooserFactoryProperty, value); }
		}
		/// <summary>
		/// Hidden by Browsable(false). It holds an IColumnChooserState object under
		/// ColumnChooserStateProperty, apart from the factory above.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserState")]
		public DevExpress.Xpf.Core.IColumnChooserState ColumnChooserState {
			// Typed read of the state interface; whatever instance was set is what GetValue is
			// asked for.
			get { return this.GetValue<DevExpress.Xpf.Core.IColumnChooserState>(DataViewBase.ColumnChooserStateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnChooserStateProperty, value); }
		}
		/// <summary>
		/// Twin for ColumnChooserStateProperty, hidden like its value twin.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserState")]
		public System.Windows.Markup.MarkupExtension ColumnChooserState_Source {
			get { return GetSource_(DataViewBase.ColumnChooserStateProperty); }
			set { SetSource(DataViewBase.ColumnChooserStateProperty, value); }
		}
		/// <summary>
		/// ControlTemplate, not DataTemplate, keyed by ColumnChooserTemplateProperty.
		/// ExtendedColumnChooserTemplate further down has a separate key of the same type.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserTemplate")]
		public System.Windows.Controls.ControlTemplate ColumnChooserTemplate {
			// Typed read as ControlTemplate; assigning a DataTemplate to the property would not
			// compile because of the declared type.
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DataViewBase.ColumnChooserTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnChooserTemplateProperty, value); }
		}
		/// <summary>
		/// Twin for ColumnChooserTemplateProperty, passed to SetSource as given.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnChooserTemplate")]
		public System.Windows.Markup.MarkupExtension ColumnChooserTemplate_Source {
			get { return GetSource_(DataViewBase.ColumnChooserTemplateProperty); }
			set { SetSource(DataViewBase.ColumnChooserTemplateProperty, value); }
		}
		/// <summary>
		/// ColumnFilterPopupMode enum in Options Behavior, though most filter settings sit under
		/// Options Filter.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnFilterPopupMode")]
		public ColumnFilterPopupMode ColumnFilterPopupMode {
			get { return this.GetValue<ColumnFilterPopupMode>(DataViewBase.ColumnFilterPopupModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnFilterPopupModeProperty, value); }
		}
		/// <summary>
		/// Extension input for ColumnFilterPopupModeProperty with the same Options Behavior
		/// category.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnFilterPopupMode")]
		public System.Windows.Markup.MarkupExtension ColumnFilterPopupMode_Source {
			get { return GetSource_(DataViewBase.ColumnFilterPopupModeProperty); }
			set { SetSource(DataViewBase.ColumnFilterPopupModeProperty, value); }
		}
		/// <summary>
		/// Style for header content, keyed by ColumnHeaderContentStyleProperty, separate from
		/// ColumnHeaderImageStyle.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderContentStyle")]
		public System.Windows.Style ColumnHeaderContentStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.ColumnHeaderContentStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnHeaderContentStyleProperty, value); }
		}
		/// <summary>
		/// Twin for ColumnHeaderContentStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderContentStyle")]
		public System.Windows.Markup.MarkupExtension ColumnHeaderContentStyle_Source {
			get { return GetSource_(DataViewBase.ColumnHeaderContentStyleProperty); }
			set { SetSource(DataViewBase.ColumnHeaderContentStyleProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by ColumnHeaderCustomizationAreaTemplateProperty, with a selector
		/// counterpart directly below.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderCustomizationAreaTemplate")]
		public System.Windows.DataTemplate ColumnHeaderCustomizationAreaTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.ColumnHeaderCustomizationAreaTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnHeaderCustomizationAreaTemplateProperty, value); }
		}
		/// <summary>
		/// Extension input for the customization area template.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderCustomizationAreaTemplate")]
		public System.Windows.Markup.MarkupExtension ColumnHeaderCustomizationAreaTemplate_Source {
			get { return GetSource_(DataViewBase.ColumnHeaderCustomizationAreaTemplateProperty); }
			set { SetSource(DataViewBase.ColumnHeaderCustomizationAreaTemplateProperty, value); }
		}
		/// <summary>
		/// DataTemplateSelector for the customization area. It is independent of the template
		/// above, since each writes its own key.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderCustomizationAreaTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ColumnHeaderCustomizationAreaTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(DataViewBase.ColumnHeaderCustomizationAreaTemplateSelectorProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnHeaderCustomizationAreaTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Twin for ColumnHeaderCustomizationAreaTemplateSelectorProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderCustomizationAreaTemplateSelector")]
		public System.Windows.Markup.MarkupExtension ColumnHeaderCustomizationAreaTemplateSelector_Source {
			get { return GetSource_(DataViewBase.ColumnHeaderCustomizationAreaTemplateSelectorProperty); }
			set { SetSource(DataViewBase.ColumnHeaderCustomizationAreaTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by ColumnHeaderDragIndicatorTemplateProperty. The related
		/// ColumnHeaderDragIndicatorSize is near the end of the class as a double.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderDragIndicatorTemplate")]
		public System.Windows.DataTemplate ColumnHeaderDragIndicatorTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.ColumnHeaderDragIndicatorTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnHeaderDragIndicatorTemplateProperty, value); }
		}
		/// <summary>
		/// Twin for the drag indicator template.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderDragIndicatorTemplate")]
		public System.Windows.Markup.MarkupExtension ColumnHeaderDragIndicatorTemplate_Source {
			get { return GetSource_(DataViewBase.ColumnHeaderDragIndicatorTemplateProperty); }
			set { SetSource(DataViewBase.ColumnHeaderDragIndicatorTemplateProperty, value); }
		}
		/// <summary>
		/// Style keyed by ColumnHeaderImageStyleProperty in Appearance.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderImageStyle")]
		public System.Windows.Style ColumnHeaderImageStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.ColumnHeaderImageStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnHeaderImageStyleProperty, value); }
		}
		/// <summary>
		/// Extension input for ColumnHeaderImageStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderImageStyle")]
		public System.Windows.Markup.MarkupExtension ColumnHeaderImageStyle_Source {
			get { return GetSource_(DataViewBase.ColumnHeaderImageStyleProperty); }
			set { SetSource(DataViewBase.ColumnHeaderImageStyleProperty, value); }
		}
		/// <summary>
		/// DataTemplate for column headers; ColumnHeaderTemplateSelector below uses a separate key.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderTemplate")]
		public System.Windows.DataTemplate ColumnHeaderTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.ColumnHeaderTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnHeaderTemplateProperty, value); }
		}
		/// <summary>
		/// Twin for ColumnHeaderTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderTemplate")]
		public System.Windows.Markup.MarkupExtension ColumnHeaderTemplate_Source {
			get { return GetSource_(DataViewBase.ColumnHeaderTemplateProperty); }
			set { SetSource(DataViewBase.ColumnHeaderTemplateProperty, value); }
		}
		/// <summary>
		/// DataTemplateSelector keyed by ColumnHeaderTemplateSelectorProperty; setting it does not
		/// change ColumnHeaderTemplate.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ColumnHeaderTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(DataViewBase.ColumnHeaderTemplateSelectorProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnHeaderTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Extension input for the header template selector.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderTemplateSelector")]
		public System.Windows.Markup.MarkupExtension ColumnHeaderTemplateSelector_Source {
			get { return GetSource_(DataViewBase.ColumnHeaderTemplateSelectorProperty); }
			set { SetSource(DataViewBase.ColumnHeaderTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by ColumnHeaderToolTipTemplateProperty, the header counterpart of
		/// CellToolTipTemplate.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderToolTipTemplate")]
		public System.Windows.DataTemplate ColumnHeaderToolTipTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.ColumnHeaderToolTipTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnHeaderToolTipTemplateProperty, value); }
		}
		/// <summary>
		/// Twin for ColumnHeaderToolTipTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderToolTipTemplate")]
		public System.Windows.Markup.MarkupExtension ColumnHeaderToolTipTemplate_Source {
			get { return GetSource_(DataViewBase.ColumnHeaderToolTipTemplateProperty); }
			set { SetSource(DataViewBase.ColumnHeaderToolTipTemplateProperty, value); }
		}
		/// <summary>
		/// ColumnSortClearMode enum in Options Behavior, apart from the AllowSorting bool.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnSortClearMode")]
		public ColumnSortClearMode ColumnSortClearMode {
			get { return this.GetValue<ColumnSortClearMode>(DataViewBase.ColumnSortClearModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnSortClearModeProperty, value); }
		}
		/// <summary>
		/// Extension input for ColumnSortClearModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnSortClearMode")]
		public System.Windows.Markup.MarkupExtension ColumnSortClearMode_Source {
			get { return GetSource_(DataViewBase.ColumnSortClearModeProperty); }
			set { SetSource(DataViewBase.ColumnSortClearModeProperty, value); }
		}
		/// <summary>
		/// Typed by the NavigatorButtonType enum although named DataNavigatorButtons. The setter
		/// passes any value of that enum type, combined or not, straight to SetValue.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DataNavigatorButtons")]
		public NavigatorButtonType DataNavigatorButtons {
			get { return this.GetValue<NavigatorButtonType>(DataViewBase.DataNavigatorButtonsProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.DataNavigatorButtonsProperty, value); }
		}
		/// <summary>
		/// Twin for DataNavigatorButtonsProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DataNavigatorButtons")]
		public System.Windows.Markup.MarkupExtension DataNavigatorButtons_Source {
			get { return GetSource_(DataViewBase.DataNavigatorButtonsProperty); }
			set { SetSource(DataViewBase.DataNavigatorButtonsProperty, value); }
		}
		/// <summary>
		/// Typed object, so any content, including strings, elements or null, can be set; it is
		/// grouped under Master-Detail.
		/// </summary>
		[System.ComponentModel.Category("Master-Detail"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DetailHeaderContent")]
		public object DetailHeaderContent {
			// Reads with object as the generic argument, so no type narrowing happens and callers
			// must test the runtime type themselves.
			get { return this.GetValue<object>(DataViewBase.DetailHeaderContentProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.DetailHeaderContentProperty, value); }
		}
		/// <summary>
		/// Twin for DetailHeaderContentProperty; its attributes are reordered but equal in meaning.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DetailHeaderContent"), System.ComponentModel.Category("Master-Detail")]
		public System.Windows.Markup.MarkupExtension DetailHeaderContent_Source {
			get { return GetSource_(DataViewBase.DetailHeaderContentProperty); }
			set { SetSource(DataViewBase.DetailHeaderContentProperty, value); }
		}
		/// <summary>
		/// DataTemplate without a Category, among the drag members, keyed by
		/// DragDropHintTemplateProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DragDropHintTemplate")]
		public System.Windows.DataTemplate DragDropHintTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.DragDropHintTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.DragDropHintTemplateProperty, value); }
		}
		/// <summary>
		/// Extension input for the drag hint template.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DragDropHintTemplate")]
		public System.Windows.Markup.MarkupExtension DragDropHintTemplate_Source {
			get { return GetSource_(DataViewBase.DragDropHintTemplateProperty); }
			set { SetSource(DataViewBase.DragDropHintTemplateProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by DropMarkerTemplateProperty, also without a category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DropMarkerTemplate")]
		public System.Windows.DataTemplate DropMarkerTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.DropMarkerTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.DropMarkerTemplateProperty, value); }
		}
		/// <summary>
		/// Twin for DropMarkerTemplateProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DropMarkerTemplate")]
		public System.Windows.Markup.MarkupExtension DropMarkerTemplate_Source {
			get { return GetSource_(DataViewBase.DropMarkerTemplateProperty); }
			set { SetSource(DataViewBase.DropMarkerTemplateProperty, value); }
		}
		/// <summary>
		/// EditorButtonShowMode enum in Options Behavior, separate from the EditorShowMode key
		/// below.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EditorButtonShowMode")]
		public EditorButtonShowMode EditorButtonShowMode {
			get { return this.GetValue<EditorButtonShowMode>(DataViewBase.EditorButtonShowModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.EditorButtonShowModeProperty, value); }
		}
		/// <summary>
		/// Extension input for EditorButtonShowModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EditorButtonShowMode")]
		public System.Windows.Markup.MarkupExtension EditorButtonShowMode_Source {
			get { return GetSource_(DataViewBase.EditorButtonShowModeProperty); }
			set { SetSource(DataViewBase.EditorButtonShowModeProperty, value); }
		}
		/// <summary>
		/// Typed by the fully qualified DevExpress.Xpf.Core.EditorShowMode; it writes
		/// EditorShowModeProperty, not the button-show key above.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EditorShowMode")]
		public DevExpress.Xpf.Core.EditorShowMode EditorShowMode {
			get { return this.GetValue<DevExpress.Xpf.Core.EditorShowMode>(DataViewBase.EditorShowModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.EditorShowModeProperty, value); }
		}
		/// <summary>
		/// Twin for EditorShowModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EditorShowMode")]
		public System.Windows.Markup.MarkupExtension EditorShowMode_Source {
			get { return GetSource_(DataViewBase.EditorShowModeProperty); }
			set { SetSource(DataViewBase.EditorShowModeProperty, value); }
		}
		/// <summary>
		/// Bool keyed by EnableImmediatePostingProperty; its Category is Options Copy as written,
		/// so a designer shows it among the clipboard settings.
		/// </summary>
		[System.ComponentModel.Category("Options Copy"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EnableImmediatePosting")]
		public bool EnableImmediatePosting {
			get { return this.GetValue<bool>(DataViewBase.EnableImmediatePostingProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.EnableImmediatePostingProperty, value); }
		}
		/// <summary>
		/// Twin for EnableImmediatePostingProperty with the same category.
		/// </summary>
		[System.ComponentModel.Category("Options Copy"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EnableImmediatePosting")]
		public System.Windows.Markup.MarkupExtension EnableImmediatePosting_Source {
			get { return GetSource_(DataViewBase.EnableImmediatePostingProperty); }
			set { SetSource(DataViewBase.EnableImmediatePostingProperty, value); }
		}
		/// <summary>
		/// Bool in Appearance keyed by EnableSelectedRowAppearanceProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EnableSelectedRowAppearance")]
		public bool EnableSelectedRowAppearance {
			get { return this.GetValue<bool>(DataViewBase.EnableSelectedRowAppearanceProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.EnableSelectedRowAppearanceProperty, value); }
		}
		/// <summary>
		/// Extension input for EnableSelectedRowAppearanceProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EnableSelectedRowAppearance")]
		public System.Windows.Markup.MarkupExtension EnableSelectedRowAppearance_Source {
			get { return GetSource_(DataViewBase.EnableSelectedRowAppearanceProperty); }
			set { SetSource(DataViewBase.EnableSelectedRowAppearanceProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by EnterMoveNextColumnProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EnterMoveNextColumn")]
		public bool EnterMoveNextColumn {
			get { return this.GetValue<bool>(DataViewBase.EnterMoveNextColumnProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.EnterMoveNextColumnProperty, value); }
		}
		/// <summary>
		/// Twin for EnterMoveNextColumnProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "EnterMoveNextColumn")]
		public System.Windows.Markup.MarkupExtension EnterMoveNextColumn_Source {
			get { return GetSource_(DataViewBase.EnterMoveNextColumnProperty); }
			set { SetSource(DataViewBase.EnterMoveNextColumnProperty, value); }
		}
		/// <summary>
		/// ErrorsWatchMode enum without a Category, keyed by ErrorsWatchModeProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ErrorsWatchMode")]
		public ErrorsWatchMode ErrorsWatchMode {
			get { return this.GetValue<ErrorsWatchMode>(DataViewBase.ErrorsWatchModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ErrorsWatchModeProperty, value); }
		}
		/// <summary>
		/// Extension input for ErrorsWatchModeProperty, likewise without a category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ErrorsWatchMode")]
		public System.Windows.Markup.MarkupExtension ErrorsWatchMode_Source {
			get { return GetSource_(DataViewBase.ErrorsWatchModeProperty); }
			set { SetSource(DataViewBase.ErrorsWatchModeProperty, value); }
		}
		/// <summary>
		/// ControlTemplate keyed by ExtendedColumnChooserTemplateProperty. It is separate from
		/// ColumnChooserTemplate, so both can be set in one style.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ExtendedColumnChooserTemplate")]
		public System.Windows.Controls.ControlTemplate ExtendedColumnChooserTemplate {
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DataViewBase.ExtendedColumnChooserTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ExtendedColumnChooserTemplateProperty, value); }
		}
		/// <summary>
		/// Twin for the extended column chooser template.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ExtendedColumnChooserTemplate")]
		public System.Windows.Markup.MarkupExtension ExtendedColumnChooserTemplate_Source {
			get { return GetSource_(DataViewBase.ExtendedColumnChooserTemplateProperty); }
			set { SetSource(DataViewBase.ExtendedColumnChooserTemplateProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by FadeSelectionOnLostFocusProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FadeSelectionOnLostFocus")]
		public bool FadeSelectionOnLostFocus {
			get { return this.GetValue<bool>(DataViewBase.FadeSelectionOnLostFocusProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.FadeSelectionOnLostFocusProperty, value); }
		}
		/// <summary>
		/// Extension input for FadeSelectionOnLostFocusProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FadeSelectionOnLostFocus")]
		public System.Windows.Markup.MarkupExtension FadeSelectionOnLostFocus_Source {
			get { return GetSource_(DataViewBase.FadeSelectionOnLostFocusProperty); }
			set { SetSource(DataViewBase.FadeSelectionOnLostFocusProperty, value); }
		}
		/// <summary>
		/// Bool in Options Filter keyed by FilterEditorShowOperandTypeIconProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Filter"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FilterEditorShowOperandTypeIcon")]
		public bool FilterEditorShowOperandTypeIcon {
			get { return this.GetValue<bool>(DataViewBase.FilterEditorShowOperandTypeIconProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.FilterEditorShowOperandTypeIconProperty, value); }
		}
		/// <summary>
		/// Twin for FilterEditorShowOperandTypeIconProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Filter"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FilterEditorShowOperandTypeIcon")]
		public System.Windows.Markup.MarkupExtension FilterEditorShowOperandTypeIcon_Source {
			get { return GetSource_(DataViewBase.FilterEditorShowOperandTypeIconProperty); }
			set { SetSource(DataViewBase.FilterEditorShowOperandTypeIconProperty, value); }
		}
		/// <summary>
		/// An int in Options Filter with no range check here: setting 0, or a negative such as -1,
		/// reaches SetValue unchanged.
		/// </summary>
		[System.ComponentModel.Category("Options Filter"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FilterRowDelay")]
		public int FilterRowDelay {
			// Generic read as int; an int property type cannot express "unset", so a result comes
			// back whenever GetValue returns one.
			get { return this.GetValue<int>(DataViewBase.FilterRowDelayProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.FilterRowDelayProperty, value); }
		}
		/// <summary>
		/// Extension input for FilterRowDelayProperty, whose value reaches SetSource as the
		/// extension object.
		/// </summary>
		[System.ComponentModel.Category("Options Filter"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FilterRowDelay")]
		public System.Windows.Markup.MarkupExtension FilterRowDelay_Source {
			get { return GetSource_(DataViewBase.FilterRowDelayProperty); }
			set { SetSource(DataViewBase.FilterRowDelayProperty, value); }
		}
		/// <summary>
		/// Style keyed by FixedTotalSummaryElementStyleProperty, separate from
		/// TotalSummaryElementStyle near the end.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FixedTotalSummaryElementStyle")]
		public System.Windows.Style FixedTotalSummaryElementStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.FixedTotalSummaryElementStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.FixedTotalSummaryElementStyleProperty, value); }
		}
		/// <summary>
		/// Twin for FixedTotalSummaryElementStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FixedTotalSummaryElementStyle")]
		public System.Windows.Markup.MarkupExtension FixedTotalSummaryElementStyle_Source {
			get { return GetSource_(DataViewBase.FixedTotalSummaryElementStyleProperty); }
			set { SetSource(DataViewBase.FixedTotalSummaryElementStyleProperty, value); }
		}
		/// <summary>
		/// ControlTemplate keyed by FocusedCellBorderTemplateProperty, separate from the group-row
		/// border template below.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedCellBorderTemplate")]
		public System.Windows.Controls.ControlTemplate FocusedCellBorderTemplate {
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DataViewBase.FocusedCellBorderTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.FocusedCellBorderTemplateProperty, value); }
		}
		/// <summary>
		/// Extension input for FocusedCellBorderTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedCellBorderTemplate")]
		public System.Windows.Markup.MarkupExtension FocusedCellBorderTemplate_Source {
			get { return GetSource_(DataViewBase.FocusedCellBorderTemplateProperty); }
			set { SetSource(DataViewBase.FocusedCellBorderTemplateProperty, value); }
		}
		/// <summary>
		/// ControlTemplate keyed by FocusedGroupRowBorderTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedGroupRowBorderTemplate")]
		public System.Windows.Controls.ControlTemplate FocusedGroupRowBorderTemplate {
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DataViewBase.FocusedGroupRowBorderTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.FocusedGroupRowBorderTemplateProperty, value); }
		}
		/// <summary>
		/// Twin for FocusedGroupRowBorderTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedGroupRowBorderTemplate")]
		public System.Windows.Markup.MarkupExtension FocusedGroupRowBorderTemplate_Source {
			get { return GetSource_(DataViewBase.FocusedGroupRowBorderTemplateProperty); }
			set { SetSource(DataViewBase.FocusedGroupRowBorderTemplateProperty, value); }
		}
		/// <summary>
		/// Obsolete, hidden and typed object, in the Data category. Its message points to
		/// DataControlBase.SelectedItem or CurrentItem, yet it still writes
		/// DataViewBase.FocusedRowProperty.
		/// </summary>
		[System.Obsolete("Use the DataControlBase.SelectedItem/DataControlBase.CurrentItem property instead"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Category("Data"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedRow")]
		public object FocusedRow {
			// Untyped read under FocusedRowProperty; the object result is handed back unchanged.
			get { return this.GetValue<object>(DataViewBase.FocusedRowProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.FocusedRowProperty, value); }
		}
		/// <summary>
		/// Twin of FocusedRow carrying the same obsolete message and hiding attributes.
		/// </summary>
		[System.Obsolete("Use the DataControlBase.SelectedItem/DataControlBase.CurrentItem property instead"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedRow"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Category("Data")]
		public System.Windows.Markup.MarkupExtension FocusedRow_Source {
			get { return GetSource_(DataViewBase.FocusedRowProperty); }
			set { SetSource(DataViewBase.FocusedRowProperty, value); }
		}
		/// <summary>
		/// An int row handle hidden by Browsable(false) but visible to code completion. No check
		/// stops a negative or out-of-range handle on the way to SetValue.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedRowHandle")]
		public int FocusedRowHandle {
			// Reads the int handle; it is a separate key from RowHandle near the end, which uses
			// the RowHandle type.
			get { return this.GetValue<int>(DataViewBase.FocusedRowHandleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.FocusedRowHandleProperty, value); }
		}
		/// <summary>
		/// Twin for FocusedRowHandleProperty, also hidden from the designer.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedRowHandle"), System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension FocusedRowHandle_Source {
			get { return GetSource_(DataViewBase.FocusedRowHandleProperty); }
			set { SetSource(DataViewBase.FocusedRowHandleProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by FooterTemplateProperty. The print footer templates further down
		/// each use their own keys.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FooterTemplate")]
		public System.Windows.DataTemplate FooterTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.FooterTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.FooterTemplateProperty, value); }
		}
		/// <summary>
		/// Extension input for FooterTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FooterTemplate")]
		public System.Windows.Markup.MarkupExtension FooterTemplate_Source {
			get { return GetSource_(DataViewBase.FooterTemplateProperty); }
			set { SetSource(DataViewBase.FooterTemplateProperty, value); }
		}
		/// <summary>
		/// Typed object in Appearance, so a header can be text, an element or null. HeaderTemplate
		/// below is a separate key.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "Header")]
		public object Header {
			// Untyped read of HeaderProperty; the result keeps whatever runtime type was set.
			get { return this.GetValue<object>(DataViewBase.HeaderProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.HeaderProperty, value); }
		}
		/// <summary>
		/// Twin for HeaderProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "Header")]
		public System.Windows.Markup.MarkupExtension Header_Source {
			get { return GetSource_(DataViewBase.HeaderProperty); }
			set { SetSource(DataViewBase.HeaderProperty, value); }
		}
		/// <summary>
		/// Typed by the platform HorizontalAlignment enum, keyed by
		/// HeaderHorizontalAlignmentProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "HeaderHorizontalAlignment")]
		public System.Windows.HorizontalAlignment HeaderHorizontalAlignment {
			get { return this.GetValue<System.Windows.HorizontalAlignment>(DataViewBase.HeaderHorizontalAlignmentProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.HeaderHorizontalAlignmentProperty, value); }
		}
		/// <summary>
		/// Extension input for HeaderHorizontalAlignmentProperty; its attribute order is reversed
		/// without effect.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "HeaderHorizontalAlignment"), System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension HeaderHorizontalAlignment_Source {
			get { return GetSource_(DataViewBase.HeaderHorizontalAlignmentProperty); }
			set { SetSource(DataViewBase.HeaderHorizontalAlignmentProperty, value); }
		}
		/// <summary>
		/// HeaderPosition enum in Appearance keyed by HeaderPositionProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "HeaderPosition")]
		public HeaderPosition HeaderPosition {
			get { return this.GetValue<HeaderPosition>(DataViewBase.HeaderPositionProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.HeaderPositionProperty, value); }
		}
		/// <summary>
		/// Twin for HeaderPositionProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "HeaderPosition"), System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension HeaderPosition_Source {
			get { return GetSource_(DataViewBase.HeaderPositionProperty); }
			set { SetSource(DataViewBase.HeaderPositionProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by HeaderTemplateProperty, beside the Header content key.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "HeaderTemplate")]
		public System.Windows.DataTemplate HeaderTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.HeaderTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.HeaderTemplateProperty, value); }
		}
		/// <summary>
		/// Extension input for HeaderTemplateProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "HeaderTemplate"), System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension HeaderTemplate_Source {
			get { return GetSource_(DataViewBase.HeaderTemplateProperty); }
			set { SetSource(DataViewBase.HeaderTemplateProperty, value); }
		}
		/// <summary>
		/// Bool keyed by ImmediateUpdateRowPositionProperty and listed under Appearance.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ImmediateUpdateRowPosition")]
		public bool ImmediateUpdateRowPosition {
			get { return this.GetValue<bool>(DataViewBase.ImmediateUpdateRowPositionProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ImmediateUpdateRowPositionProperty, value); }
		}
		/// <summary>
		/// Twin for ImmediateUpdateRowPositionProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ImmediateUpdateRowPosition"), System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension ImmediateUpdateRowPosition_Source {
			get { return GetSource_(DataViewBase.ImmediateUpdateRowPositionProperty); }
			set { SetSource(DataViewBase.ImmediateUpdateRowPositionProperty, value); }
		}
		/// <summary>
		/// Nullable int with no Category. Null is a valid setting distinct from 0, so setting null
		/// and setting 0 pass different values to SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IncrementalSearchClearDelay")]
		public int? IncrementalSearchClearDelay {
			// The generic argument is int?, so a null stored under this key can be returned as
			// null instead of being forced to a number.
			get { return this.GetValue<int?>(DataViewBase.IncrementalSearchClearDelayProperty, typeof(DataViewBase)); }
			// Passes null or any int, including negatives, through unchanged; there is no clamping
			// here.
			set { SetValue(DataViewBase.IncrementalSearchClearDelayProperty, value); }
		}
		/// <summary>
		/// Twin for IncrementalSearchClearDelayProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IncrementalSearchClearDelay")]
		public System.Windows.Markup.MarkupExtension IncrementalSearchClearDelay_Source {
			get { return GetSource_(DataViewBase.IncrementalSearchClearDelayProperty); }
			set { SetSource(DataViewBase.IncrementalSearchClearDelayProperty, value); }
		}
		/// <summary>
		/// IncrementalSearchMode enum without a Category, keyed by IncrementalSearchModeProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IncrementalSearchMode")]
		public IncrementalSearchMode IncrementalSearchMode {
			get { return this.GetValue<IncrementalSearchMode>(DataViewBase.IncrementalSearchModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.IncrementalSearchModeProperty, value); }
		}
		/// <summary>
		/// Extension input for IncrementalSearchModeProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IncrementalSearchMode")]
		public System.Windows.Markup.MarkupExtension IncrementalSearchMode_Source {
			get { return GetSource_(DataViewBase.IncrementalSearchModeProperty); }
			set { SetSource(DataViewBase.IncrementalSearchModeProperty, value); }
		}
		/// <summary>
		/// Bool hidden by Browsable(false) and keyed by IsColumnChooserVisibleProperty.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsColumnChooserVisible")]
		public bool IsColumnChooserVisible {
			get { return this.GetValue<bool>(DataViewBase.IsColumnChooserVisibleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.IsColumnChooserVisibleProperty, value); }
		}
		/// <summary>
		/// Twin for IsColumnChooserVisibleProperty, also hidden from the designer.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsColumnChooserVisible")]
		public System.Windows.Markup.MarkupExtension IsColumnChooserVisible_Source {
			get { return GetSource_(DataViewBase.IsColumnChooserVisibleProperty); }
			set { SetSource(DataViewBase.IsColumnChooserVisibleProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by IsColumnMenuEnabledProperty. The row-cell and
		/// total-summary menu switches below each use their own key.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsColumnMenuEnabled")]
		public bool IsColumnMenuEnabled {
			get { return this.GetValue<bool>(DataViewBase.IsColumnMenuEnabledProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.IsColumnMenuEnabledProperty, value); }
		}
		/// <summary>
		/// Extension input for IsColumnMenuEnabledProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsColumnMenuEnabled")]
		public System.Windows.Markup.MarkupExtension IsColumnMenuEnabled_Source {
			get { return GetSource_(DataViewBase.IsColumnMenuEnabledProperty); }
			set { SetSource(DataViewBase.IsColumnMenuEnabledProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by IsDeferredScrollingProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsDeferredScrolling")]
		public bool IsDeferredScrolling {
			get { return this.GetValue<bool>(DataViewBase.IsDeferredScrollingProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.IsDeferredScrollingProperty, value); }
		}
		/// <summary>
		/// Twin for IsDeferredScrollingProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsDeferredScrolling")]
		public System.Windows.Markup.MarkupExtension IsDeferredScrolling_Source {
			get { return GetSource_(DataViewBase.IsDeferredScrollingProperty); }
			set { SetSource(DataViewBase.IsDeferredScrollingProperty, value); }
		}
		/// <summary>
		/// Bool keyed by IsRowCellMenuEnabledProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsRowCellMenuEnabled")]
		public bool IsRowCellMenuEnabled {
			get { return this.GetValue<bool>(DataViewBase.IsRowCellMenuEnabledProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.IsRowCellMenuEnabledProperty, value); }
		}
		/// <summary>
		/// Extension input for IsRowCellMenuEnabledProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsRowCellMenuEnabled")]
		public System.Windows.Markup.MarkupExtension IsRowCellMenuEnabled_Source {
			get { return GetSource_(DataViewBase.IsRowCellMenuEnabledProperty); }
			set { SetSource(DataViewBase.IsRowCellMenuEnabledProperty, value); }
		}
		/// <summary>
		/// Bool keyed by IsSynchronizedWithCurrentItemProperty; its Category string is the same
		/// "Appearance " value used by the style and template members.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsSynchronizedWithCurrentItem")]
		public bool IsSynchronizedWithCurrentItem {
			get { return this.GetValue<bool>(DataViewBase.IsSynchronizedWithCurrentItemProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.IsSynchronizedWithCurrentItemProperty, value); }
		}
		/// <summary>
		/// Twin for IsSynchronizedWithCurrentItemProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsSynchronizedWithCurrentItem")]
		public System.Windows.Markup.MarkupExtension IsSynchronizedWithCurrentItem_Source {
			get { return GetSource_(DataViewBase.IsSynchronizedWithCurrentItemProperty); }
			set { SetSource(DataViewBase.IsSynchronizedWithCurrentItemProperty, value); }
		}
		/// <summary>
		/// Bool keyed by IsTotalSummaryMenuEnabledProperty in Options Behavior.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsTotalSummaryMenuEnabled")]
		public bool IsTotalSummaryMenuEnabled {
			get { return this.GetValue<bool>(DataViewBase.IsTotalSummaryMenuEnabledProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.IsTotalSummaryMenuEnabledProperty, value); }
		}
		/// <summary>
		/// Extension input for IsTotalSummaryMenuEnabledProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsTotalSummaryMenuEnabled")]
		public System.Windows.Markup.MarkupExtension IsTotalSummaryMenuEnabled_Source {
			get { return GetSource_(DataViewBase.IsTotalSummaryMenuEnabledProperty); }
			set { SetSource(DataViewBase.IsTotalSummaryMenuEnabledProperty, value); }
		}
		/// <summary>
		/// ItemsSourceErrorInfoShowMode enum in Options Behavior.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ItemsSourceErrorInfoShowMode")]
		public ItemsSourceErrorInfoShowMode ItemsSourceErrorInfoShowMode {
			get { return this.GetValue<ItemsSourceErrorInfoShowMode>(DataViewBase.ItemsSourceErrorInfoShowModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ItemsSourceErrorInfoShowModeProperty, value); }
		}
		/// <summary>
		/// Twin for ItemsSourceErrorInfoShowModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ItemsSourceErrorInfoShowMode")]
		public System.Windows.Markup.MarkupExtension ItemsSourceErrorInfoShowMode_Source {
			get { return GetSource_(DataViewBase.ItemsSourceErrorInfoShowModeProperty); }
			set { SetSource(DataViewBase.ItemsSourceErrorInfoShowModeProperty, value); }
		}
		/// <summary>
		/// Typed by GridViewNavigationStyle although the property is named NavigationStyle; the key
		/// is NavigationStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "NavigationStyle")]
		public GridViewNavigationStyle NavigationStyle {
			// The generic argument is GridViewNavigationStyle, matching the declared type rather
			// than the property name.
			get { return this.GetValue<GridViewNavigationStyle>(DataViewBase.NavigationStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.NavigationStyleProperty, value); }
		}
		/// <summary>
		/// Extension input for NavigationStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "NavigationStyle")]
		public System.Windows.Markup.MarkupExtension NavigationStyle_Source {
			get { return GetSource_(DataViewBase.NavigationStyleProperty); }
			set { SetSource(DataViewBase.NavigationStyleProperty, value); }
		}
		/// <summary>
		/// First of the print members. Styles and templates sit under Appearance Print, while bool
		/// print switches such as PrintTotalSummary sit under Options Print.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintCellStyle")]
		public System.Windows.Style PrintCellStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.PrintCellStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintCellStyleProperty, value); }
		}
		/// <summary>
		/// Twin for PrintCellStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintCellStyle")]
		public System.Windows.Markup.MarkupExtension PrintCellStyle_Source {
			get { return GetSource_(DataViewBase.PrintCellStyleProperty); }
			set { SetSource(DataViewBase.PrintCellStyleProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by PrintFixedFooterTemplateProperty, separate from
		/// PrintFooterTemplate.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintFixedFooterTemplate")]
		public System.Windows.DataTemplate PrintFixedFooterTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.PrintFixedFooterTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintFixedFooterTemplateProperty, value); }
		}
		/// <summary>
		/// Extension input for PrintFixedFooterTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintFixedFooterTemplate")]
		public System.Windows.Markup.MarkupExtension PrintFixedFooterTemplate_Source {
			get { return GetSource_(DataViewBase.PrintFixedFooterTemplateProperty); }
			set { SetSource(DataViewBase.PrintFixedFooterTemplateProperty, value); }
		}
		/// <summary>
		/// Bool under Options Print keyed by PrintFixedTotalSummaryProperty; PrintTotalSummary
		/// further down has its own key.
		/// </summary>
		[System.ComponentModel.Category("Options Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintFixedTotalSummary")]
		public bool PrintFixedTotalSummary {
			get { return this.GetValue<bool>(DataViewBase.PrintFixedTotalSummaryProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintFixedTotalSummaryProperty, value); }
		}
		/// <summary>
		/// Twin for PrintFixedTotalSummaryProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintFixedTotalSummary")]
		public System.Windows.Markup.MarkupExtension PrintFixedTotalSummary_Source {
			get { return GetSource_(DataViewBase.PrintFixedTotalSummaryProperty); }
			set { SetSource(DataViewBase.PrintFixedTotalSummaryProperty, value); }
		}
		/// <summary>
		/// Style for the fixed total summary in print output, keyed by
		/// PrintFixedTotalSummaryStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintFixedTotalSummaryStyle")]
		public System.Windows.Style PrintFixedTotalSummaryStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.PrintFixedTotalSummaryStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintFixedTotalSummaryStyleProperty, value); }
		}
		/// <summary>
		/// Extension input for PrintFixedTotalSummaryStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintFixedTotalSummaryStyle")]
		public System.Windows.Markup.MarkupExtension PrintFixedTotalSummaryStyle_Source {
			get { return GetSource_(DataViewBase.PrintFixedTotalSummaryStyleProperty); }
			set { SetSource(DataViewBase.PrintFixedTotalSummaryStyleProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by PrintFooterTemplateProperty, not by the on-screen
		/// FooterTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintFooterTemplate")]
		public System.Windows.DataTemplate PrintFooterTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.PrintFooterTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintFooterTemplateProperty, value); }
		}
		/// <summary>
		/// Twin for PrintFooterTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintFooterTemplate")]
		public System.Windows.Markup.MarkupExtension PrintFooterTemplate_Source {
			get { return GetSource_(DataViewBase.PrintFooterTemplateProperty); }
			set { SetSource(DataViewBase.PrintFooterTemplateProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by PrintHeaderTemplateProperty, apart from HeaderTemplate.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintHeaderTemplate")]
		public System.Windows.DataTemplate PrintHeaderTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.PrintHeaderTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintHeaderTemplateProperty, value); }
		}
		/// <summary>
		/// Extension input for PrintHeaderTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintHeaderTemplate")]
		public System.Windows.Markup.MarkupExtension PrintHeaderTemplate_Source {
			get { return GetSource_(DataViewBase.PrintHeaderTemplateProperty); }
			set { SetSource(DataViewBase.PrintHeaderTemplateProperty, value); }
		}
		/// <summary>
		/// Style keyed by PrintRowIndentStyleProperty under Appearance Print.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintRowIndentStyle")]
		public System.Windows.Style PrintRowIndentStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.PrintRowIndentStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintRowIndentStyleProperty, value); }
		}
		/// <summary>
		/// Twin for PrintRowIndentStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintRowIndentStyle")]
		public System.Windows.Markup.MarkupExtension PrintRowIndentStyle_Source {
			get { return GetSource_(DataViewBase.PrintRowIndentStyleProperty); }
			set { SetSource(DataViewBase.PrintRowIndentStyleProperty, value); }
		}
		/// <summary>
		/// Bool under Options Print keyed by PrintSelectedRowsOnlyProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintSelectedRowsOnly")]
		public bool PrintSelectedRowsOnly {
			get { return this.GetValue<bool>(DataViewBase.PrintSelectedRowsOnlyProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintSelectedRowsOnlyProperty, value); }
		}
		/// <summary>
		/// Extension input for PrintSelectedRowsOnlyProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintSelectedRowsOnly")]
		public System.Windows.Markup.MarkupExtension PrintSelectedRowsOnly_Source {
			get { return GetSource_(DataViewBase.PrintSelectedRowsOnlyProperty); }
			set { SetSource(DataViewBase.PrintSelectedRowsOnlyProperty, value); }
		}
		/// <summary>
		/// Bool under Options Print keyed by PrintTotalSummaryProperty, separate from the on-screen
		/// ShowTotalSummary.
		/// </summary>
		[System.ComponentModel.Category("Options Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintTotalSummary")]
		public bool PrintTotalSummary {
			get { return this.GetValue<bool>(DataViewBase.PrintTotalSummaryProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintTotalSummaryProperty, value); }
		}
		/// <summary>
		/// Twin for PrintTotalSummaryProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintTotalSummary")]
		public System.Windows.Markup.MarkupExtension PrintTotalSummary_Source {
			get { return GetSource_(DataViewBase.PrintTotalSummaryProperty); }
			set { SetSource(DataViewBase.PrintTotalSummaryProperty, value); }
		}
		/// <summary>
		/// Style keyed by PrintTotalSummaryStyleProperty, separate from
		/// PrintFixedTotalSummaryStyle.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintTotalSummaryStyle")]
		public System.Windows.Style PrintTotalSummaryStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.PrintTotalSummaryStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.PrintTotalSummaryStyleProperty, value); }
		}
		/// <summary>
		/// Extension input for PrintTotalSummaryStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance Print"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PrintTotalSummaryStyle")]
		public System.Windows.Markup.MarkupExtension PrintTotalSummaryStyle_Source {
			get { return GetSource_(DataViewBase.PrintTotalSummaryStyleProperty); }
			set { SetSource(DataViewBase.PrintTotalSummaryStyleProperty, value); }
		}
		/// <summary>
		/// RowAnimationKind enum in Appearance; the RowAnimationBegin event near the end is exposed
		/// separately through AddHandler.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "RowAnimationKind")]
		public RowAnimationKind RowAnimationKind {
			get { return this.GetValue<RowAnimationKind>(DataViewBase.RowAnimationKindProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.RowAnimationKindProperty, value); }
		}
		/// <summary>
		/// Twin for RowAnimationKindProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "RowAnimationKind")]
		public System.Windows.Markup.MarkupExtension RowAnimationKind_Source {
			get { return GetSource_(DataViewBase.RowAnimationKindProperty); }
			set { SetSource(DataViewBase.RowAnimationKindProperty, value); }
		}
		/// <summary>
		/// Typed by the platform Duration struct, so a style can set a timed span or one of
		/// Duration's special values, such as Automatic or Forever, as a value type.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "RowOpacityAnimationDuration")]
		public System.Windows.Duration RowOpacityAnimationDuration {
			// Generic read as Duration; because Duration is a struct, a value rather than a null
			// comes back whenever GetValue returns one.
			get { return this.GetValue<System.Windows.Duration>(DataViewBase.RowOpacityAnimationDurationProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.RowOpacityAnimationDurationProperty, value); }
		}
		/// <summary>
		/// Extension input for RowOpacityAnimationDurationProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "RowOpacityAnimationDuration")]
		public System.Windows.Markup.MarkupExtension RowOpacityAnimationDuration_Source {
			get { return GetSource_(DataViewBase.RowOpacityAnimationDurationProperty); }
			set { SetSource(DataViewBase.RowOpacityAnimationDurationProperty, value); }
		}
		/// <summary>
		/// Holds a GridRuntimeStringCollection object; the setter stores the collection reference
		/// it is given and does not merge it with any other.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "RuntimeLocalizationStrings")]
		public GridRuntimeStringCollection RuntimeLocalizationStrings {
			// Typed read of the collection; changes made to the returned object are not tracked by
			// this class.
			get { return this.GetValue<GridRuntimeStringCollection>(DataViewBase.RuntimeLocalizationStringsProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.RuntimeLocalizationStringsProperty, value); }
		}
		/// <summary>
		/// Twin for RuntimeLocalizationStringsProperty, with reordered attributes.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "RuntimeLocalizationStrings"), System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension RuntimeLocalizationStrings_Source {
			get { return GetSource_(DataViewBase.RuntimeLocalizationStringsProperty); }
			set { SetSource(DataViewBase.RuntimeLocalizationStringsProperty, value); }
		}
		/// <summary>
		/// ScrollingMode enum in Options Behavior keyed by ScrollingModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ScrollingMode")]
		public ScrollingMode ScrollingMode {
			get { return this.GetValue<ScrollingMode>(DataViewBase.ScrollingModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ScrollingModeProperty, value); }
		}
		/// <summary>
		/// Extension input for ScrollingModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ScrollingMode")]
		public System.Windows.Markup.MarkupExtension ScrollingMode_Source {
			get { return GetSource_(DataViewBase.ScrollingModeProperty); }
			set { SetSource(DataViewBase.ScrollingModeProperty, value); }
		}
		/// <summary>
		/// An int with no check in the setter, so ScrollStep = 0 or -3 reaches SetValue as written.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ScrollStep")]
		public int ScrollStep {
			// Generic read as int under ScrollStepProperty.
			get { return this.GetValue<int>(DataViewBase.ScrollStepProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ScrollStepProperty, value); }
		}
		/// <summary>
		/// Twin for ScrollStepProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ScrollStep"), System.ComponentModel.Category("Options Behavior")]
		public System.Windows.Markup.MarkupExtension ScrollStep_Source {
			get { return GetSource_(DataViewBase.ScrollStepProperty); }
			set { SetSource(DataViewBase.ScrollStepProperty, value); }
		}
		/// <summary>
		/// A string in the Search Panel group; this class neither splits nor validates it, and
		/// passes null or an empty string through unchanged.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchColumns")]
		public string SearchColumns {
			// Reads the string as stored; any parsing of column names happens outside this
			// accessor.
			get { return this.GetValue<string>(DataViewBase.SearchColumnsProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchColumnsProperty, value); }
		}
		/// <summary>
		/// Extension input for SearchColumnsProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchColumns"), System.ComponentModel.Category("Search Panel")]
		public System.Windows.Markup.MarkupExtension SearchColumns_Source {
			get { return GetSource_(DataViewBase.SearchColumnsProperty); }
			set { SetSource(DataViewBase.SearchColumnsProperty, value); }
		}
		/// <summary>
		/// Holds a SearchControl instance, a control object rather than a setting value;
		/// Browsable(false) keeps it out of the designer's Search Panel group.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchControl"), System.ComponentModel.Category("Search Panel")]
		public DevExpress.Xpf.Editors.SearchControl SearchControl {
			// Reads the SearchControl reference stored under SearchControlProperty, or whatever
			// GetValue returns when none was set.
			get { return this.GetValue<DevExpress.Xpf.Editors.SearchControl>(DataViewBase.SearchControlProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchControlProperty, value); }
		}
		/// <summary>
		/// Twin for SearchControlProperty, also hidden from the designer.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchControl"), System.ComponentModel.Category("Search Panel")]
		public System.Windows.Markup.MarkupExtension SearchControl_Source {
			get { return GetSource_(DataViewBase.SearchControlProperty); }
			set { SetSource(DataViewBase.SearchControlProperty, value); }
		}
		/// <summary>
		/// An int in Search Panel with no range check here; a value such as -1 is forwarded
		/// unchanged.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchDelay")]
		public int SearchDelay {
			get { return this.GetValue<int>(DataViewBase.SearchDelayProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchDelayProperty, value); }
		}
		/// <summary>
		/// Extension input for SearchDelayProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchDelay")]
		public System.Windows.Markup.MarkupExtension SearchDelay_Source {
			get { return GetSource_(DataViewBase.SearchDelayProperty); }
			set { SetSource(DataViewBase.SearchDelayProperty, value); }
		}
		/// <summary>
		/// Bool keyed by SearchPanelAllowFilterProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelAllowFilter")]
		public bool SearchPanelAllowFilter {
			get { return this.GetValue<bool>(DataViewBase.SearchPanelAllowFilterProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchPanelAllowFilterProperty, value); }
		}
		/// <summary>
		/// Twin for SearchPanelAllowFilterProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelAllowFilter")]
		public System.Windows.Markup.MarkupExtension SearchPanelAllowFilter_Source {
			get { return GetSource_(DataViewBase.SearchPanelAllowFilterProperty); }
			set { SetSource(DataViewBase.SearchPanelAllowFilterProperty, value); }
		}
		/// <summary>
		/// Bool keyed by SearchPanelClearOnCloseProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelClearOnClose")]
		public bool SearchPanelClearOnClose {
			get { return this.GetValue<bool>(DataViewBase.SearchPanelClearOnCloseProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchPanelClearOnCloseProperty, value); }
		}
		/// <summary>
		/// Extension input for SearchPanelClearOnCloseProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelClearOnClose")]
		public System.Windows.Markup.MarkupExtension SearchPanelClearOnClose_Source {
			get { return GetSource_(DataViewBase.SearchPanelClearOnCloseProperty); }
			set { SetSource(DataViewBase.SearchPanelClearOnCloseProperty, value); }
		}
		/// <summary>
		/// Typed by DevExpress.Xpf.Editors.CriteriaOperatorType and keyed by
		/// SearchPanelCriteriaOperatorTypeProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelCriteriaOperatorType")]
		public DevExpress.Xpf.Editors.CriteriaOperatorType SearchPanelCriteriaOperatorType {
			get { return this.GetValue<DevExpress.Xpf.Editors.CriteriaOperatorType>(DataViewBase.SearchPanelCriteriaOperatorTypeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchPanelCriteriaOperatorTypeProperty, value); }
		}
		/// <summary>
		/// Twin for SearchPanelCriteriaOperatorTypeProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelCriteriaOperatorType")]
		public System.Windows.Markup.MarkupExtension SearchPanelCriteriaOperatorType_Source {
			get { return GetSource_(DataViewBase.SearchPanelCriteriaOperatorTypeProperty); }
			set { SetSource(DataViewBase.SearchPanelCriteriaOperatorTypeProperty, value); }
		}
		/// <summary>
		/// Typed by DevExpress.Data.Filtering.FilterCondition and keyed by
		/// SearchPanelFindFilterProperty, separate from the find mode below.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelFindFilter")]
		public DevExpress.Data.Filtering.FilterCondition SearchPanelFindFilter {
			get { return this.GetValue<DevExpress.Data.Filtering.FilterCondition>(DataViewBase.SearchPanelFindFilterProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchPanelFindFilterProperty, value); }
		}
		/// <summary>
		/// Extension input for SearchPanelFindFilterProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelFindFilter")]
		public System.Windows.Markup.MarkupExtension SearchPanelFindFilter_Source {
			get { return GetSource_(DataViewBase.SearchPanelFindFilterProperty); }
			set { SetSource(DataViewBase.SearchPanelFindFilterProperty, value); }
		}
		/// <summary>
		/// Typed by DevExpress.Xpf.Editors.FindMode and keyed by SearchPanelFindModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelFindMode")]
		public DevExpress.Xpf.Editors.FindMode SearchPanelFindMode {
			get { return this.GetValue<DevExpress.Xpf.Editors.FindMode>(DataViewBase.SearchPanelFindModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchPanelFindModeProperty, value); }
		}
		/// <summary>
		/// Twin for SearchPanelFindModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelFindMode")]
		public System.Windows.Markup.MarkupExtension SearchPanelFindMode_Source {
			get { return GetSource_(DataViewBase.SearchPanelFindModeProperty); }
			set { SetSource(DataViewBase.SearchPanelFindModeProperty, value); }
		}
		/// <summary>
		/// Bool keyed by SearchPanelHighlightResultsProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelHighlightResults")]
		public bool SearchPanelHighlightResults {
			get { return this.GetValue<bool>(DataViewBase.SearchPanelHighlightResultsProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchPanelHighlightResultsProperty, value); }
		}
		/// <summary>
		/// Extension input for SearchPanelHighlightResultsProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelHighlightResults")]
		public System.Windows.Markup.MarkupExtension SearchPanelHighlightResults_Source {
			get { return GetSource_(DataViewBase.SearchPanelHighlightResultsProperty); }
			set { SetSource(DataViewBase.SearchPanelHighlightResultsProperty, value); }
		}
		/// <summary>
		/// Platform HorizontalAlignment keyed by SearchPanelHorizontalAlignmentProperty, separate
		/// from HeaderHorizontalAlignment.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelHorizontalAlignment")]
		public System.Windows.HorizontalAlignment SearchPanelHorizontalAlignment {
			get { return this.GetValue<System.Windows.HorizontalAlignment>(DataViewBase.SearchPanelHorizontalAlignmentProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchPanelHorizontalAlignmentProperty, value); }
		}
		/// <summary>
		/// Twin for SearchPanelHorizontalAlignmentProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelHorizontalAlignment")]
		public System.Windows.Markup.MarkupExtension SearchPanelHorizontalAlignment_Source {
			get { return GetSource_(DataViewBase.SearchPanelHorizontalAlignmentProperty); }
			set { SetSource(DataViewBase.SearchPanelHorizontalAlignmentProperty, value); }
		}
		/// <summary>
		/// Nullable bool, so a style can set true, false or null, and all three reach SetValue as
		/// different values.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelImmediateMRUPopup")]
		public bool? SearchPanelImmediateMRUPopup {
			// The generic argument is bool?, so a stored null comes back as null rather than
			// false.
			get { return this.GetValue<bool?>(DataViewBase.SearchPanelImmediateMRUPopupProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchPanelImmediateMRUPopupProperty, value); }
		}
		/// <summary>
		/// Extension input for SearchPanelImmediateMRUPopupProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelImmediateMRUPopup")]
		public System.Windows.Markup.MarkupExtension SearchPanelImmediateMRUPopup_Source {
			get { return GetSource_(DataViewBase.SearchPanelImmediateMRUPopupProperty); }
			set { SetSource(DataViewBase.SearchPanelImmediateMRUPopupProperty, value); }
		}
		/// <summary>
		/// A string keyed by SearchPanelNullTextProperty; null and empty strings are passed through
		/// unchanged.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelNullText")]
		public string SearchPanelNullText {
			get { return this.GetValue<string>(DataViewBase.SearchPanelNullTextProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchPanelNullTextProperty, value); }
		}
		/// <summary>
		/// Twin for SearchPanelNullTextProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchPanelNullText"), System.ComponentModel.Category("Search Panel")]
		public System.Windows.Markup.MarkupExtension SearchPanelNullText_Source {
			get { return GetSource_(DataViewBase.SearchPanelNullTextProperty); }
			set { SetSource(DataViewBase.SearchPanelNullTextProperty, value); }
		}
		/// <summary>
		/// A string keyed by SearchStringProperty, separate from SearchColumns and
		/// SearchPanelNullText.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchString")]
		public string SearchString {
			get { return this.GetValue<string>(DataViewBase.SearchStringProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SearchStringProperty, value); }
		}
		/// <summary>
		/// Extension input for SearchStringProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SearchString")]
		public System.Windows.Markup.MarkupExtension SearchString_Source {
			get { return GetSource_(DataViewBase.SearchStringProperty); }
			set { SetSource(DataViewBase.SearchStringProperty, value); }
		}
		/// <summary>
		/// Obsolete and hidden, typed as a non-generic IList. Its message points to
		/// DataControlBase.SelectedItems, but it still writes
		/// DataViewBase.SelectedRowsSourceProperty.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("Use the DataControlBase.SelectedItems property instead"), System.ComponentModel.Category("Options Selection"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SelectedRowsSource")]
		public System.Collections.IList SelectedRowsSource {
			// Reads the IList reference; this class neither copies it nor watches it for changes.
			get { return this.GetValue<System.Collections.IList>(DataViewBase.SelectedRowsSourceProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SelectedRowsSourceProperty, value); }
		}
		/// <summary>
		/// Twin of SelectedRowsSource carrying the same obsolete message and hiding attributes.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("Use the DataControlBase.SelectedItems property instead"), System.ComponentModel.Category("Options Selection"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SelectedRowsSource")]
		public System.Windows.Markup.MarkupExtension SelectedRowsSource_Source {
			get { return GetSource_(DataViewBase.SelectedRowsSourceProperty); }
			set { SetSource(DataViewBase.SelectedRowsSourceProperty, value); }
		}
		/// <summary>
		/// Style keyed by SelectionRectangleStyleProperty; ShowSelectionRectangle further down is
		/// the separate bool key.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SelectionRectangleStyle")]
		public System.Windows.Style SelectionRectangleStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.SelectionRectangleStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SelectionRectangleStyleProperty, value); }
		}
		/// <summary>
		/// Twin for SelectionRectangleStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SelectionRectangleStyle")]
		public System.Windows.Markup.MarkupExtension SelectionRectangleStyle_Source {
			get { return GetSource_(DataViewBase.SelectionRectangleStyleProperty); }
			set { SetSource(DataViewBase.SelectionRectangleStyleProperty, value); }
		}
		/// <summary>
		/// Bool under Options View keyed by ShowColumnHeadersProperty.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowColumnHeaders")]
		public bool ShowColumnHeaders {
			get { return this.GetValue<bool>(DataViewBase.ShowColumnHeadersProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowColumnHeadersProperty, value); }
		}
		/// <summary>
		/// Extension input for ShowColumnHeadersProperty.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowColumnHeaders")]
		public System.Windows.Markup.MarkupExtension ShowColumnHeaders_Source {
			get { return GetSource_(DataViewBase.ShowColumnHeadersProperty); }
			set { SetSource(DataViewBase.ShowColumnHeadersProperty, value); }
		}
		/// <summary>
		/// Bool without a Category, keyed by ShowDragDropHintProperty; the hint's template is set
		/// through DragDropHintTemplate.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowDragDropHint")]
		public bool ShowDragDropHint {
			get { return this.GetValue<bool>(DataViewBase.ShowDragDropHintProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowDragDropHintProperty, value); }
		}
		/// <summary>
		/// Twin for ShowDragDropHintProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowDragDropHint")]
		public System.Windows.Markup.MarkupExtension ShowDragDropHint_Source {
			get { return GetSource_(DataViewBase.ShowDragDropHintProperty); }
			set { SetSource(DataViewBase.ShowDragDropHintProperty, value); }
		}
		/// <summary>
		/// ShowFilterPanelMode enum under Options View.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowFilterPanelMode")]
		public ShowFilterPanelMode ShowFilterPanelMode {
			get { return this.GetValue<ShowFilterPanelMode>(DataViewBase.ShowFilterPanelModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowFilterPanelModeProperty, value); }
		}
		/// <summary>
		/// Extension input for ShowFilterPanelModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowFilterPanelMode")]
		public System.Windows.Markup.MarkupExtension ShowFilterPanelMode_Source {
			get { return GetSource_(DataViewBase.ShowFilterPanelModeProperty); }
			set { SetSource(DataViewBase.ShowFilterPanelModeProperty, value); }
		}
		/// <summary>
		/// Bool under Options View keyed by ShowFixedTotalSummaryProperty, separate from
		/// ShowTotalSummary.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowFixedTotalSummary")]
		public bool ShowFixedTotalSummary {
			get { return this.GetValue<bool>(DataViewBase.ShowFixedTotalSummaryProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowFixedTotalSummaryProperty, value); }
		}
		/// <summary>
		/// Twin for ShowFixedTotalSummaryProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowFixedTotalSummary"), System.ComponentModel.Category("Options View")]
		public System.Windows.Markup.MarkupExtension ShowFixedTotalSummary_Source {
			get { return GetSource_(DataViewBase.ShowFixedTotalSummaryProperty); }
			set { SetSource(DataViewBase.ShowFixedTotalSummaryProperty, value); }
		}
		/// <summary>
		/// Bool in Appearance keyed by ShowFocusedRectangleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowFocusedRectangle")]
		public bool ShowFocusedRectangle {
			get { return this.GetValue<bool>(DataViewBase.ShowFocusedRectangleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowFocusedRectangleProperty, value); }
		}
		/// <summary>
		/// Extension input for ShowFocusedRectangleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowFocusedRectangle")]
		public System.Windows.Markup.MarkupExtension ShowFocusedRectangle_Source {
			get { return GetSource_(DataViewBase.ShowFocusedRectangleProperty); }
			set { SetSource(DataViewBase.ShowFocusedRectangleProperty, value); }
		}
		/// <summary>
		/// Bool in Search Panel; it is one of five ShowSearchPanel members that each write their
		/// own key.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelCloseButton")]
		public bool ShowSearchPanelCloseButton {
			get { return this.GetValue<bool>(DataViewBase.ShowSearchPanelCloseButtonProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowSearchPanelCloseButtonProperty, value); }
		}
		/// <summary>
		/// Twin for ShowSearchPanelCloseButtonProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelCloseButton")]
		public System.Windows.Markup.MarkupExtension ShowSearchPanelCloseButton_Source {
			get { return GetSource_(DataViewBase.ShowSearchPanelCloseButtonProperty); }
			set { SetSource(DataViewBase.ShowSearchPanelCloseButtonProperty, value); }
		}
		/// <summary>
		/// Bool keyed by ShowSearchPanelFindButtonProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelFindButton")]
		public bool ShowSearchPanelFindButton {
			get { return this.GetValue<bool>(DataViewBase.ShowSearchPanelFindButtonProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowSearchPanelFindButtonProperty, value); }
		}
		/// <summary>
		/// Extension input for ShowSearchPanelFindButtonProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelFindButton")]
		public System.Windows.Markup.MarkupExtension ShowSearchPanelFindButton_Source {
			get { return GetSource_(DataViewBase.ShowSearchPanelFindButtonProperty); }
			set { SetSource(DataViewBase.ShowSearchPanelFindButtonProperty, value); }
		}
		/// <summary>
		/// ShowSearchPanelMode enum; the button bools around it use separate keys, so setting this
		/// mode does not change them here.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelMode")]
		public ShowSearchPanelMode ShowSearchPanelMode {
			get { return this.GetValue<ShowSearchPanelMode>(DataViewBase.ShowSearchPanelModeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowSearchPanelModeProperty, value); }
		}
		/// <summary>
		/// Twin for ShowSearchPanelModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelMode")]
		public System.Windows.Markup.MarkupExtension ShowSearchPanelMode_Source {
			get { return GetSource_(DataViewBase.ShowSearchPanelModeProperty); }
			set { SetSource(DataViewBase.ShowSearchPanelModeProperty, value); }
		}
		/// <summary>
		/// Bool keyed by ShowSearchPanelMRUButtonProperty, independent of the nullable
		/// SearchPanelImmediateMRUPopup.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelMRUButton")]
		public bool ShowSearchPanelMRUButton {
			get { return this.GetValue<bool>(DataViewBase.ShowSearchPanelMRUButtonProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowSearchPanelMRUButtonProperty, value); }
		}
		/// <summary>
		/// Extension input for ShowSearchPanelMRUButtonProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelMRUButton")]
		public System.Windows.Markup.MarkupExtension ShowSearchPanelMRUButton_Source {
			get { return GetSource_(DataViewBase.ShowSearchPanelMRUButtonProperty); }
			set { SetSource(DataViewBase.ShowSearchPanelMRUButtonProperty, value); }
		}
		/// <summary>
		/// Bool keyed by ShowSearchPanelNavigationButtonsProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelNavigationButtons")]
		public bool ShowSearchPanelNavigationButtons {
			get { return this.GetValue<bool>(DataViewBase.ShowSearchPanelNavigationButtonsProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowSearchPanelNavigationButtonsProperty, value); }
		}
		/// <summary>
		/// Twin for ShowSearchPanelNavigationButtonsProperty.
		/// </summary>
		[System.ComponentModel.Category("Search Panel"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSearchPanelNavigationButtons")]
		public System.Windows.Markup.MarkupExtension ShowSearchPanelNavigationButtons_Source {
			get { return GetSource_(DataViewBase.ShowSearchPanelNavigationButtonsProperty); }
			set { SetSource(DataViewBase.ShowSearchPanelNavigationButtonsProperty, value); }
		}
		/// <summary>
		/// Bool in Appearance keyed by ShowSelectionRectangleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSelectionRectangle")]
		public bool ShowSelectionRectangle {
			get { return this.GetValue<bool>(DataViewBase.ShowSelectionRectangleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowSelectionRectangleProperty, value); }
		}
		/// <summary>
		/// Extension input for ShowSelectionRectangleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowSelectionRectangle")]
		public System.Windows.Markup.MarkupExtension ShowSelectionRectangle_Source {
			get { return GetSource_(DataViewBase.ShowSelectionRectangleProperty); }
			set { SetSource(DataViewBase.ShowSelectionRectangleProperty, value); }
		}
		/// <summary>
		/// Bool without a Category, keyed by ShowTargetInfoInDragDropHintProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowTargetInfoInDragDropHint")]
		public bool ShowTargetInfoInDragDropHint {
			get { return this.GetValue<bool>(DataViewBase.ShowTargetInfoInDragDropHintProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowTargetInfoInDragDropHintProperty, value); }
		}
		/// <summary>
		/// Twin for ShowTargetInfoInDragDropHintProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowTargetInfoInDragDropHint")]
		public System.Windows.Markup.MarkupExtension ShowTargetInfoInDragDropHint_Source {
			get { return GetSource_(DataViewBase.ShowTargetInfoInDragDropHintProperty); }
			set { SetSource(DataViewBase.ShowTargetInfoInDragDropHintProperty, value); }
		}
		/// <summary>
		/// Bool under Options View keyed by ShowTotalSummaryProperty; PrintTotalSummary is the
		/// print key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowTotalSummary"), System.ComponentModel.Category("Options View")]
		public bool ShowTotalSummary {
			get { return this.GetValue<bool>(DataViewBase.ShowTotalSummaryProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowTotalSummaryProperty, value); }
		}
		/// <summary>
		/// Extension input for ShowTotalSummaryProperty.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowTotalSummary")]
		public System.Windows.Markup.MarkupExtension ShowTotalSummary_Source {
			get { return GetSource_(DataViewBase.ShowTotalSummaryProperty); }
			set { SetSource(DataViewBase.ShowTotalSummaryProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by ShowValidationAttributeErrorsProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowValidationAttributeErrors")]
		public bool ShowValidationAttributeErrors {
			get { return this.GetValue<bool>(DataViewBase.ShowValidationAttributeErrorsProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ShowValidationAttributeErrorsProperty, value); }
		}
		/// <summary>
		/// Twin for ShowValidationAttributeErrorsProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowValidationAttributeErrors")]
		public System.Windows.Markup.MarkupExtension ShowValidationAttributeErrors_Source {
			get { return GetSource_(DataViewBase.ShowValidationAttributeErrorsProperty); }
			set { SetSource(DataViewBase.ShowValidationAttributeErrorsProperty, value); }
		}
		/// <summary>
		/// Bool under Options View keyed by SummariesIgnoreNullValuesProperty.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SummariesIgnoreNullValues")]
		public bool SummariesIgnoreNullValues {
			get { return this.GetValue<bool>(DataViewBase.SummariesIgnoreNullValuesProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.SummariesIgnoreNullValuesProperty, value); }
		}
		/// <summary>
		/// Extension input for SummariesIgnoreNullValuesProperty.
		/// </summary>
		[System.ComponentModel.Category("Options View"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "SummariesIgnoreNullValues")]
		public System.Windows.Markup.MarkupExtension SummariesIgnoreNullValues_Source {
			get { return GetSource_(DataViewBase.SummariesIgnoreNullValuesProperty); }
			set { SetSource(DataViewBase.SummariesIgnoreNullValuesProperty, value); }
		}
		/// <summary>
		/// An int hidden by Browsable(false); a negative index such as -1 is forwarded unchanged,
		/// since the setter does no bounds check.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TopRowIndex")]
		public int TopRowIndex {
			// Generic read as int under TopRowIndexProperty.
			get { return this.GetValue<int>(DataViewBase.TopRowIndexProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.TopRowIndexProperty, value); }
		}
		/// <summary>
		/// Twin for TopRowIndexProperty, also hidden from the designer.
		/// </summary>
		[System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TopRowIndex")]
		public System.Windows.Markup.MarkupExtension TopRowIndex_Source {
			get { return GetSource_(DataViewBase.TopRowIndexProperty); }
			set { SetSource(DataViewBase.TopRowIndexProperty, value); }
		}
		/// <summary>
		/// Style keyed by TotalSummaryContentStyleProperty, separate from TotalSummaryElementStyle.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TotalSummaryContentStyle")]
		public System.Windows.Style TotalSummaryContentStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.TotalSummaryContentStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.TotalSummaryContentStyleProperty, value); }
		}
		/// <summary>
		/// Extension input for TotalSummaryContentStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TotalSummaryContentStyle")]
		public System.Windows.Markup.MarkupExtension TotalSummaryContentStyle_Source {
			get { return GetSource_(DataViewBase.TotalSummaryContentStyleProperty); }
			set { SetSource(DataViewBase.TotalSummaryContentStyleProperty, value); }
		}
		/// <summary>
		/// Style keyed by TotalSummaryElementStyleProperty; the fixed summary variant near the top
		/// uses FixedTotalSummaryElementStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TotalSummaryElementStyle")]
		public System.Windows.Style TotalSummaryElementStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.TotalSummaryElementStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.TotalSummaryElementStyleProperty, value); }
		}
		/// <summary>
		/// Twin for TotalSummaryElementStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TotalSummaryElementStyle")]
		public System.Windows.Markup.MarkupExtension TotalSummaryElementStyle_Source {
			get { return GetSource_(DataViewBase.TotalSummaryElementStyleProperty); }
			set { SetSource(DataViewBase.TotalSummaryElementStyleProperty, value); }
		}
		/// <summary>
		/// DataTemplate keyed by TotalSummaryItemTemplateProperty, with its selector counterpart
		/// next.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TotalSummaryItemTemplate")]
		public System.Windows.DataTemplate TotalSummaryItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DataViewBase.TotalSummaryItemTemplateProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.TotalSummaryItemTemplateProperty, value); }
		}
		/// <summary>
		/// Extension input for TotalSummaryItemTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TotalSummaryItemTemplate")]
		public System.Windows.Markup.MarkupExtension TotalSummaryItemTemplate_Source {
			get { return GetSource_(DataViewBase.TotalSummaryItemTemplateProperty); }
			set { SetSource(DataViewBase.TotalSummaryItemTemplateProperty, value); }
		}
		/// <summary>
		/// DataTemplateSelector keyed by TotalSummaryItemTemplateSelectorProperty; setting it
		/// leaves the template key above unchanged.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TotalSummaryItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector TotalSummaryItemTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(DataViewBase.TotalSummaryItemTemplateSelectorProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.TotalSummaryItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Twin for TotalSummaryItemTemplateSelectorProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TotalSummaryItemTemplateSelector"), System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension TotalSummaryItemTemplateSelector_Source {
			get { return GetSource_(DataViewBase.TotalSummaryItemTemplateSelectorProperty); }
			set { SetSource(DataViewBase.TotalSummaryItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// A double, so values such as 0.5, negatives, NaN or infinity all reach SetValue, because
		/// the setter does no check.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TouchScrollThreshold")]
		public double TouchScrollThreshold {
			// Generic read as double under TouchScrollThresholdProperty.
			get { return this.GetValue<double>(DataViewBase.TouchScrollThresholdProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.TouchScrollThresholdProperty, value); }
		}
		/// <summary>
		/// Extension input for TouchScrollThresholdProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "TouchScrollThreshold")]
		public System.Windows.Markup.MarkupExtension TouchScrollThreshold_Source {
			get { return GetSource_(DataViewBase.TouchScrollThresholdProperty); }
			set { SetSource(DataViewBase.TouchScrollThresholdProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by UseExtendedMouseScrollingProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "UseExtendedMouseScrolling")]
		public bool UseExtendedMouseScrolling {
			get { return this.GetValue<bool>(DataViewBase.UseExtendedMouseScrollingProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.UseExtendedMouseScrollingProperty, value); }
		}
		/// <summary>
		/// Twin for UseExtendedMouseScrollingProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "UseExtendedMouseScrolling")]
		public System.Windows.Markup.MarkupExtension UseExtendedMouseScrolling_Source {
			get { return GetSource_(DataViewBase.UseExtendedMouseScrollingProperty); }
			set { SetSource(DataViewBase.UseExtendedMouseScrollingProperty, value); }
		}
		/// <summary>
		/// Bool without a Category, keyed by UseOnlyCurrentColumnInIncrementalSearchProperty, with
		/// the other incremental-search members that also lack one.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "UseOnlyCurrentColumnInIncrementalSearch")]
		public bool UseOnlyCurrentColumnInIncrementalSearch {
			get { return this.GetValue<bool>(DataViewBase.UseOnlyCurrentColumnInIncrementalSearchProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.UseOnlyCurrentColumnInIncrementalSearchProperty, value); }
		}
		/// <summary>
		/// Extension input for UseOnlyCurrentColumnInIncrementalSearchProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "UseOnlyCurrentColumnInIncrementalSearch")]
		public System.Windows.Markup.MarkupExtension UseOnlyCurrentColumnInIncrementalSearch_Source {
			get { return GetSource_(DataViewBase.UseOnlyCurrentColumnInIncrementalSearchProperty); }
			set { SetSource(DataViewBase.UseOnlyCurrentColumnInIncrementalSearchProperty, value); }
		}
		/// <summary>
		/// Bool in Options Behavior keyed by ValidatesOnNotifyDataErrorsProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ValidatesOnNotifyDataErrors")]
		public bool ValidatesOnNotifyDataErrors {
			get { return this.GetValue<bool>(DataViewBase.ValidatesOnNotifyDataErrorsProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ValidatesOnNotifyDataErrorsProperty, value); }
		}
		/// <summary>
		/// Twin for ValidatesOnNotifyDataErrorsProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ValidatesOnNotifyDataErrors")]
		public System.Windows.Markup.MarkupExtension ValidatesOnNotifyDataErrors_Source {
			get { return GetSource_(DataViewBase.ValidatesOnNotifyDataErrorsProperty); }
			set { SetSource(DataViewBase.ValidatesOnNotifyDataErrorsProperty, value); }
		}
		/// <summary>
		/// Style keyed by WaitIndicatorStyleProperty; WaitIndicatorType below is a separate enum
		/// key.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "WaitIndicatorStyle")]
		public System.Windows.Style WaitIndicatorStyle {
			get { return this.GetValue<System.Windows.Style>(DataViewBase.WaitIndicatorStyleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.WaitIndicatorStyleProperty, value); }
		}
		/// <summary>
		/// Extension input for WaitIndicatorStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "WaitIndicatorStyle")]
		public System.Windows.Markup.MarkupExtension WaitIndicatorStyle_Source {
			get { return GetSource_(DataViewBase.WaitIndicatorStyleProperty); }
			set { SetSource(DataViewBase.WaitIndicatorStyleProperty, value); }
		}
		/// <summary>
		/// WaitIndicatorType enum in Appearance.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "WaitIndicatorType")]
		public WaitIndicatorType WaitIndicatorType {
			get { return this.GetValue<WaitIndicatorType>(DataViewBase.WaitIndicatorTypeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.WaitIndicatorTypeProperty, value); }
		}
		/// <summary>
		/// Twin for WaitIndicatorTypeProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance "), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "WaitIndicatorType")]
		public System.Windows.Markup.MarkupExtension WaitIndicatorType_Source {
			get { return GetSource_(DataViewBase.WaitIndicatorTypeProperty); }
			set { SetSource(DataViewBase.WaitIndicatorTypeProperty, value); }
		}
		/// <summary>
		/// A double rather than an int, so a fraction such as 1.5 passes through to SetValue
		/// unchanged, and so do negatives.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "WheelScrollLines")]
		public double WheelScrollLines {
			// Generic read as double under WheelScrollLinesProperty.
			get { return this.GetValue<double>(DataViewBase.WheelScrollLinesProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.WheelScrollLinesProperty, value); }
		}
		/// <summary>
		/// Extension input for WheelScrollLinesProperty.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "WheelScrollLines")]
		public System.Windows.Markup.MarkupExtension WheelScrollLines_Source {
			get { return GetSource_(DataViewBase.WheelScrollLinesProperty); }
			set { SetSource(DataViewBase.WheelScrollLinesProperty, value); }
		}
		/// <summary>
		/// A double without a Category, keyed by ColumnHeaderDragIndicatorSizeProperty; the
		/// template for the same indicator is ColumnHeaderDragIndicatorTemplate.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderDragIndicatorSize")]
		public double ColumnHeaderDragIndicatorSize {
			// Generic read as double; any double, including 0 or a negative, can come back if one
			// was stored.
			get { return this.GetValue<double>(DataViewBase.ColumnHeaderDragIndicatorSizeProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.ColumnHeaderDragIndicatorSizeProperty, value); }
		}
		/// <summary>
		/// Twin for ColumnHeaderDragIndicatorSizeProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderDragIndicatorSize")]
		public System.Windows.Markup.MarkupExtension ColumnHeaderDragIndicatorSize_Source {
			get { return GetSource_(DataViewBase.ColumnHeaderDragIndicatorSizeProperty); }
			set { SetSource(DataViewBase.ColumnHeaderDragIndicatorSizeProperty, value); }
		}
		/// <summary>
		/// Bool hidden from both the designer and completion lists, but not obsolete, so using it
		/// gives no compiler warning.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsFocusedCell")]
		public bool IsFocusedCell {
			// Reads IsFocusedCellProperty on DataViewBase, a key separate from
			// IsFocusedRowProperty below.
			get { return this.GetValue<bool>(DataViewBase.IsFocusedCellProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.IsFocusedCellProperty, value); }
		}
		/// <summary>
		/// Twin of IsFocusedCell with the same hiding attributes in a different order.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsFocusedCell"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension IsFocusedCell_Source {
			get { return GetSource_(DataViewBase.IsFocusedCellProperty); }
			set { SetSource(DataViewBase.IsFocusedCellProperty, value); }
		}
		/// <summary>
		/// Bool hidden like IsFocusedCell and keyed by IsFocusedRowProperty; it is not tied to the
		/// obsolete FocusedRow object property.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsFocusedRow")]
		public bool IsFocusedRow {
			get { return this.GetValue<bool>(DataViewBase.IsFocusedRowProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.IsFocusedRowProperty, value); }
		}
		/// <summary>
		/// Extension input for IsFocusedRowProperty, hidden from the designer and from completion.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "IsFocusedRow"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public System.Windows.Markup.MarkupExtension IsFocusedRow_Source {
			get { return GetSource_(DataViewBase.IsFocusedRowProperty); }
			set { SetSource(DataViewBase.IsFocusedRowProperty, value); }
		}
		/// <summary>
		/// Typed by DevExpress.Xpf.Data.RowHandle, not int, under RowHandleProperty, which is
		/// separate from the int FocusedRowHandle.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "RowHandle")]
		public DevExpress.Xpf.Data.RowHandle RowHandle {
			// The generic argument is the RowHandle type, so GetValue is asked for that type
			// rather than an int handle.
			get { return this.GetValue<DevExpress.Xpf.Data.RowHandle>(DataViewBase.RowHandleProperty, typeof(DataViewBase)); }
			set { SetValue(DataViewBase.RowHandleProperty, value); }
		}
		/// <summary>
		/// Last of the property pairs; the twin for RowHandleProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "RowHandle")]
		public System.Windows.Markup.MarkupExtension RowHandle_Source {
			get { return GetSource_(DataViewBase.RowHandleProperty); }
			set { SetSource(DataViewBase.RowHandleProperty, value); }
		}
		/// <summary>
		/// First event: its accessors register handlers against the DataViewBase routed event
		/// through AddHandler instead of a delegate field, since the class declares none. The
		/// handler type is CancelRoutedEventHandler.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "BeforeLayoutRefresh")]
		public event DevExpress.Xpf.Core.CancelRoutedEventHandler BeforeLayoutRefresh {
			// Registers the handler against BeforeLayoutRefreshEvent; a null handler is passed
			// through without a check here.
			add { AddHandler(DataViewBase.BeforeLayoutRefreshEvent, value); }
			// Removes through the same routed event field that add uses, so the pair always
			// address one event.
			remove { RemoveHandler(DataViewBase.BeforeLayoutRefreshEvent, value); }
		}
		/// <summary>
		/// Forwards to AddHandler and RemoveHandler with ColumnHeaderClickEvent, using the
		/// ColumnHeaderClickEventHandler delegate type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ColumnHeaderClick")]
		public event ColumnHeaderClickEventHandler ColumnHeaderClick {
			add { AddHandler(DataViewBase.ColumnHeaderClickEvent, value); }
			remove { RemoveHandler(DataViewBase.ColumnHeaderClickEvent, value); }
		}
		/// <summary>
		/// Uses the generic EventHandler over CompleteRecordDragDropEventArgs, like the other
		/// record-drag events below.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CompleteRecordDragDrop")]
		public event System.EventHandler<DevExpress.Xpf.Core.CompleteRecordDragDropEventArgs> CompleteRecordDragDrop {
			add { AddHandler(DataViewBase.CompleteRecordDragDropEvent, value); }
			remove { RemoveHandler(DataViewBase.CompleteRecordDragDropEvent, value); }
		}
		/// <summary>
		/// Routes subscriptions to ContinueRecordDragEvent with
		/// EventHandler&lt;ContinueRecordDragEventArgs&gt;.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ContinueRecordDrag")]
		public event System.EventHandler<DevExpress.Xpf.Core.ContinueRecordDragEventArgs> ContinueRecordDrag {
			add { AddHandler(DataViewBase.ContinueRecordDragEvent, value); }
			remove { RemoveHandler(DataViewBase.ContinueRecordDragEvent, value); }
		}
		/// <summary>
		/// Listed under Options Behavior and keyed by CustomFilterDisplayTextEvent.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "CustomFilterDisplayText")]
		public event CustomFilterDisplayTextEventHandler CustomFilterDisplayText {
			add { AddHandler(DataViewBase.CustomFilterDisplayTextEvent, value); }
			remove { RemoveHandler(DataViewBase.CustomFilterDisplayTextEvent, value); }
		}
		/// <summary>
		/// Uses EventHandler over DragRecordOverEventArgs, forwarding to DragRecordOverEvent.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DragRecordOver")]
		public event System.EventHandler<DevExpress.Xpf.Core.DragRecordOverEventArgs> DragRecordOver {
			add { AddHandler(DataViewBase.DragRecordOverEvent, value); }
			remove { RemoveHandler(DataViewBase.DragRecordOverEvent, value); }
		}
		/// <summary>
		/// Forwards to DropRecordEvent with EventHandler&lt;DropRecordEventArgs&gt;.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "DropRecord")]
		public event System.EventHandler<DevExpress.Xpf.Core.DropRecordEventArgs> DropRecord {
			add { AddHandler(DataViewBase.DropRecordEvent, value); }
			remove { RemoveHandler(DataViewBase.DropRecordEvent, value); }
		}
		/// <summary>
		/// Options Behavior event keyed by FilterEditorCreatedEvent.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FilterEditorCreated")]
		public event FilterEditorEventHandler FilterEditorCreated {
			add { AddHandler(DataViewBase.FilterEditorCreatedEvent, value); }
			remove { RemoveHandler(DataViewBase.FilterEditorCreatedEvent, value); }
		}
		/// <summary>
		/// Obsolete and hidden, with a message pointing to DataControlBase.CurrentColumnChanged;
		/// subscribing still reaches FocusedColumnChangedEvent here.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedColumnChanged"), System.Obsolete("Use the DataControlBase.CurrentColumnChanged event instead")]
		public event FocusedColumnChangedEventHandler FocusedColumnChanged {
			add { AddHandler(DataViewBase.FocusedColumnChangedEvent, value); }
			remove { RemoveHandler(DataViewBase.FocusedColumnChangedEvent, value); }
		}
		/// <summary>
		/// Obsolete and hidden with a pointer to CurrentItemChanged, yet handlers are still added
		/// to FocusedRowChangedEvent.
		/// </summary>
		[System.Obsolete("Use the DataControlBase.CurrentItemChanged event instead"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedRowChanged")]
		public event FocusedRowChangedEventHandler FocusedRowChanged {
			add { AddHandler(DataViewBase.FocusedRowChangedEvent, value); }
			remove { RemoveHandler(DataViewBase.FocusedRowChangedEvent, value); }
		}
		/// <summary>
		/// Not obsolete, unlike FocusedRowChanged above; handlers go to
		/// FocusedRowHandleChangedEvent.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedRowHandleChanged"), System.ComponentModel.Category("Behavior")]
		public event FocusedRowHandleChangedEventHandler FocusedRowHandleChanged {
			add { AddHandler(DataViewBase.FocusedRowHandleChangedEvent, value); }
			remove { RemoveHandler(DataViewBase.FocusedRowHandleChangedEvent, value); }
		}
		/// <summary>
		/// Behavior event keyed by FocusedViewChangedEvent.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "FocusedViewChanged"), System.ComponentModel.Category("Behavior")]
		public event FocusedViewChangedEventHandler FocusedViewChanged {
			add { AddHandler(DataViewBase.FocusedViewChangedEvent, value); }
			remove { RemoveHandler(DataViewBase.FocusedViewChangedEvent, value); }
		}
		/// <summary>
		/// Uses EventHandler over GiveRecordDragFeedbackEventArgs and forwards to
		/// GiveRecordDragFeedbackEvent.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "GiveRecordDragFeedback")]
		public event System.EventHandler<DevExpress.Xpf.Core.GiveRecordDragFeedbackEventArgs> GiveRecordDragFeedback {
			add { AddHandler(DataViewBase.GiveRecordDragFeedbackEvent, value); }
			remove { RemoveHandler(DataViewBase.GiveRecordDragFeedbackEvent, value); }
		}
		/// <summary>
		/// Plain RoutedEventHandler in the OptionsCustomization category, paired by name with
		/// ShownColumnChooser below.
		/// </summary>
		[System.ComponentModel.Category("OptionsCustomization"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "HiddenColumnChooser")]
		public event System.Windows.RoutedEventHandler HiddenColumnChooser {
			add { AddHandler(DataViewBase.HiddenColumnChooserEvent, value); }
			remove { RemoveHandler(DataViewBase.HiddenColumnChooserEvent, value); }
		}
		/// <summary>
		/// Obsolete and hidden, pointing to DataControlBase.PastingFromClipboard; it still forwards
		/// to DataViewBase.PastingFromClipboardEvent.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "PastingFromClipboard"), System.Obsolete("Use the DataControlBase.PastingFromClipboard event")]
		public event PastingFromClipboardEventHandler PastingFromClipboard {
			add { AddHandler(DataViewBase.PastingFromClipboardEvent, value); }
			remove { RemoveHandler(DataViewBase.PastingFromClipboardEvent, value); }
		}
		/// <summary>
		/// Forwards to RowAnimationBeginEvent; the RowAnimationKind property above is a separate
		/// setting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "RowAnimationBegin")]
		public event RowAnimationEventHandler RowAnimationBegin {
			add { AddHandler(DataViewBase.RowAnimationBeginEvent, value); }
			remove { RemoveHandler(DataViewBase.RowAnimationBeginEvent, value); }
		}
		/// <summary>
		/// Options Filter event keyed by ShowFilterPopupEvent.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowFilterPopup"), System.ComponentModel.Category("Options Filter")]
		public event FilterPopupEventHandler ShowFilterPopup {
			add { AddHandler(DataViewBase.ShowFilterPopupEvent, value); }
			remove { RemoveHandler(DataViewBase.ShowFilterPopupEvent, value); }
		}
		/// <summary>
		/// Forwards to ShowGridMenuEvent and has no Category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShowGridMenu")]
		public event GridMenuEventHandler ShowGridMenu {
			add { AddHandler(DataViewBase.ShowGridMenuEvent, value); }
			remove { RemoveHandler(DataViewBase.ShowGridMenuEvent, value); }
		}
		/// <summary>
		/// Plain RoutedEventHandler keyed by ShownColumnChooserEvent, the counterpart of
		/// HiddenColumnChooser.
		/// </summary>
		[System.ComponentModel.Category("OptionsCustomization"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "ShownColumnChooser")]
		public event System.Windows.RoutedEventHandler ShownColumnChooser {
			add { AddHandler(DataViewBase.ShownColumnChooserEvent, value); }
			remove { RemoveHandler(DataViewBase.ShownColumnChooserEvent, value); }
		}
		/// <summary>
		/// Uses EventHandler over StartRecordDragEventArgs and forwards to StartRecordDragEvent.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "StartRecordDrag")]
		public event System.EventHandler<DevExpress.Xpf.Core.StartRecordDragEventArgs> StartRecordDrag {
			add { AddHandler(DataViewBase.StartRecordDragEvent, value); }
			remove { RemoveHandler(DataViewBase.StartRecordDragEvent, value); }
		}
		/// <summary>
		/// Last event, in Options Behavior: it forwards to UnboundExpressionEditorCreatedEvent
		/// through the same add/remove pattern as every event above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataViewBase), "UnboundExpressionEditorCreated"), System.ComponentModel.Category("Options Behavior")]
		public event UnboundExpressionEditorEventHandler UnboundExpressionEditorCreated {
			add { AddHandler(DataViewBase.UnboundExpressionEditorCreatedEvent, value); }
			remove { RemoveHandler(DataViewBase.UnboundExpressionEditorCreatedEvent, value); }
		}
	}
}
