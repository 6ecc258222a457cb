/*
 * Exposes values for dependency properties declared on PivotGridField as strongly typed CLR
 * properties on a style object, so each setting can be written against this style type instead of
 * against a field instance. Each PivotGridField property appears as a pair of members. The first
 * is typed like the field property: its getter calls the inherited GetValue with the dependency
 * property and typeof(PivotGridField), and its setter calls SetValue. The second has the _Source
 * suffix and is typed as MarkupExtension: it routes through GetSource_ and SetSource for the same
 * dependency property. The class declares no fields of its own, so all state sits behind those
 * inherited accessors and the members can be called in any order.
 */
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
	/// <summary>
	/// Derives from DXFrameworkContentElementStyle, which supplies the GetValue, SetValue,
	/// GetSource_ and SetSource calls used by every member below. This class adds only the target
	/// type and the per-property accessors.
	/// </summary>
	public class PivotGridFieldStyle : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementStyle {
		/// <summary>
		/// Returns PivotGridField, which is also the owner of every dependency property referenced
		/// in this class and the type passed to each GetValue call. The three places name one type,
		/// and nothing here checks that they agree.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.PivotGrid.PivotGridField); }
		/// <summary>
		/// Typed as Nullable&lt;bool&gt;, so the style can hold null as well as true or false. The
		/// generic argument given to GetValue is the same Nullable&lt;bool&gt;, so a read comes
		/// back in the property's own type with no further conversion here.
		/// </summary>
		[System.ComponentModel.Category("Customization Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowDrag")]
		public System.Nullable<System.Boolean> AllowDrag { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.PivotGrid.PivotGridField.AllowDragProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AllowDragProperty, value); } }
        /// <summary>
        /// Companion of AllowDrag for AllowDragProperty that takes a MarkupExtension instead of a
        /// bool?. This class hands the extension object to SetSource as is, and the getter returns
        /// whatever GetSource_ yields for that property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowDrag")]
        [System.ComponentModel.Category("Customization Options")]
        public System.Windows.Markup.MarkupExtension AllowDrag_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AllowDragProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AllowDragProperty, value); } }
		/// <summary>
		/// A second Nullable&lt;bool&gt; switch, also in "Customization Options". Reads and writes
		/// go to AllowDragInCustomizationFormProperty, not AllowDragProperty, so the two drag
		/// settings are stored under separate keys and this class never copies one into the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowDragInCustomizationForm")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Nullable<System.Boolean> AllowDragInCustomizationForm { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.PivotGrid.PivotGridField.AllowDragInCustomizationFormProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AllowDragInCustomizationFormProperty, value); } }
        /// <summary>
        /// The description string repeats the full name "AllowDragInCustomizationForm". A rename
        /// must change the string literal, the dependency property reference and both member names
        /// together, because nothing in this class compares them.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowDragInCustomizationForm")]
        [System.ComponentModel.Category("Customization Options")]
        public System.Windows.Markup.MarkupExtension AllowDragInCustomizationForm_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AllowDragInCustomizationFormProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AllowDragInCustomizationFormProperty, value); } }
		/// <summary>
		/// Typed as FieldAllowedAreas and grouped under "Behaviour", unlike the "Customization
		/// Options" members around it. Category strings are plain text, so the exact spelling
		/// decides which group a designer shows the member in.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowedAreas")]
		[System.ComponentModel.Category("Behaviour")]
		public DevExpress.Xpf.PivotGrid.FieldAllowedAreas AllowedAreas { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldAllowedAreas>(DevExpress.Xpf.PivotGrid.PivotGridField.AllowedAreasProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AllowedAreasProperty, value); } }
        /// <summary>
        /// Source twin of AllowedAreas. A MarkupExtension set here and a value set through
        /// AllowedAreas both address AllowedAreasProperty, and this class does nothing to decide
        /// which of the two takes effect.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowedAreas")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension AllowedAreas_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AllowedAreasProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AllowedAreasProperty, value); } }
		/// <summary>
		/// Nullable&lt;bool&gt; read and written through AllowExpandProperty. Here the Category
		/// attribute comes before the description attribute; attribute order carries no meaning in
		/// C#, so this ordering changes nothing.
		/// </summary>
		[System.ComponentModel.Category("Customization Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowExpand")]
		public System.Nullable<System.Boolean> AllowExpand { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.PivotGrid.PivotGridField.AllowExpandProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AllowExpandProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for AllowExpandProperty in the same "Customization Options"
        /// category. A property grid that groups by CategoryAttribute therefore lists it beside its
        /// value form.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowExpand")]
        [System.ComponentModel.Category("Customization Options")]
        public System.Windows.Markup.MarkupExtension AllowExpand_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AllowExpandProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AllowExpandProperty, value); } }
		/// <summary>
		/// Nullable&lt;bool&gt; for AllowFilterProperty. A null written through the setter boxes to
		/// a null reference on its way to SetValue rather than becoming false, so "not specified"
		/// stays apart from an explicit false at this layer.
		/// </summary>
		[System.ComponentModel.Category("Customization Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowFilter")]
		public System.Nullable<System.Boolean> AllowFilter { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.PivotGrid.PivotGridField.AllowFilterProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AllowFilterProperty, value); } }
        /// <summary>
        /// Source form for AllowFilterProperty. Its getter uses GetSource_ (with the trailing
        /// underscore) while its setter uses SetSource, the same pairing that every _Source member
        /// in the class follows.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowFilter")]
        [System.ComponentModel.Category("Customization Options")]
        public System.Windows.Markup.MarkupExtension AllowFilter_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AllowFilterProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AllowFilterProperty, value); } }
		/// <summary>
		/// Plain bool, unlike the nullable Allow* members above, so through this property the style
		/// can state only true or false for AllowHideProperty, with no third state.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowHide")]
		[System.ComponentModel.Category("Customization Options")]
		public System.Boolean AllowHide { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.AllowHideProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AllowHideProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for AllowHideProperty. Unlike the bool setter beside it, this
        /// setter accepts null, since MarkupExtension is a reference type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowHide")]
        [System.ComponentModel.Category("Customization Options")]
        public System.Windows.Markup.MarkupExtension AllowHide_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AllowHideProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AllowHideProperty, value); } }
		/// <summary>
		/// Nullable&lt;bool&gt; bound to AllowSortProperty. It is separate from AllowSortBySummary
		/// below, and each pair reads and writes only its own dependency property.
		/// </summary>
		[System.ComponentModel.Category("Customization Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowSort")]
		public System.Nullable<System.Boolean> AllowSort { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.PivotGrid.PivotGridField.AllowSortProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AllowSortProperty, value); } }
        /// <summary>
        /// Source twin for AllowSortProperty, kept under "Customization Options" like its value
        /// form so the two are grouped together.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowSort")]
        [System.ComponentModel.Category("Customization Options")]
        public System.Windows.Markup.MarkupExtension AllowSort_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AllowSortProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AllowSortProperty, value); } }
		/// <summary>
		/// Nullable&lt;bool&gt; for AllowSortBySummaryProperty. This class enforces no relation
		/// between it and AllowSort, so either can be set without the other.
		/// </summary>
		[System.ComponentModel.Category("Customization Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowSortBySummary")]
		public System.Nullable<System.Boolean> AllowSortBySummary { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.PivotGrid.PivotGridField.AllowSortBySummaryProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AllowSortBySummaryProperty, value); } }
        /// <summary>
        /// MarkupExtension form of AllowSortBySummary. Its description string names
        /// "AllowSortBySummary", not "AllowSort", which matches the dependency property it forwards
        /// to.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowSortBySummary")]
        [System.ComponentModel.Category("Customization Options")]
        public System.Windows.Markup.MarkupExtension AllowSortBySummary_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AllowSortBySummaryProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AllowSortBySummaryProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "Customization Options", forwarded to
		/// AllowUnboundExpressionEditorProperty. As with AllowHide, the typed setter offers only
		/// true or false.
		/// </summary>
		[System.ComponentModel.Category("Customization Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowUnboundExpressionEditor")]
		public System.Boolean AllowUnboundExpressionEditor { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.AllowUnboundExpressionEditorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AllowUnboundExpressionEditorProperty, value); } }
        /// <summary>
        /// Extension-valued counterpart for AllowUnboundExpressionEditorProperty, carrying the same
        /// description text and category as the bool member above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AllowUnboundExpressionEditor")]
        [System.ComponentModel.Category("Customization Options")]
        public System.Windows.Markup.MarkupExtension AllowUnboundExpressionEditor_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AllowUnboundExpressionEditorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AllowUnboundExpressionEditorProperty, value); } }
		/// <summary>
		/// Typed as FieldArea and listed under "Data". The AreaIndex member that follows is a
		/// separate int property, so setting Area here does not touch AreaIndex in this class.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Area")]
		public DevExpress.Xpf.PivotGrid.FieldArea Area { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldArea>(DevExpress.Xpf.PivotGrid.PivotGridField.AreaProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AreaProperty, value); } }
        /// <summary>
        /// MarkupExtension counterpart for AreaProperty in the "Data" category, so an extension
        /// object can be stored for the area in place of a fixed FieldArea.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Area")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension Area_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AreaProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AreaProperty, value); } }
		/// <summary>
		/// Int32 under "Behaviour". Any int, including a negative one, passes through the setter
		/// unchanged, because no range check runs before SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AreaIndex")]
		[System.ComponentModel.Category("Behaviour")]
		public System.Int32 AreaIndex { get { return GetValue<System.Int32>(DevExpress.Xpf.PivotGrid.PivotGridField.AreaIndexProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AreaIndexProperty, value); } }
        /// <summary>
        /// Source form for AreaIndexProperty. Its category is "Behaviour", matching AreaIndex
        /// rather than the "Data" category of the neighbouring Area pair.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AreaIndex")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension AreaIndex_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AreaIndexProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AreaIndexProperty, value); } }
		/// <summary>
		/// Typed as string[]. The setter passes the array reference to SetValue without copying it
		/// in this class, so whether later element changes are seen depends on what SetValue does
		/// with that reference.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AutoPopulatedProperties")]
		[System.ComponentModel.Category("Behaviour")]
		public System.String[] AutoPopulatedProperties { get { return GetValue<System.String[]>(DevExpress.Xpf.PivotGrid.PivotGridField.AutoPopulatedPropertiesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.AutoPopulatedPropertiesProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for AutoPopulatedPropertiesProperty, letting an extension stand in
        /// for the string array while using the same "Behaviour" category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "AutoPopulatedProperties")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension AutoPopulatedProperties_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.AutoPopulatedPropertiesProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.AutoPopulatedPropertiesProperty, value); } }
		/// <summary>
		/// Typed as FieldBestFitArea. It is the first of three members in "BestFit Options", the
		/// category shared by BestFitArea, BestFitMaxRowCount and BestFitMode.
		/// </summary>
		[System.ComponentModel.Category("BestFit Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "BestFitArea")]
		public DevExpress.Xpf.PivotGrid.FieldBestFitArea BestFitArea { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldBestFitArea>(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitAreaProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitAreaProperty, value); } }
        /// <summary>
        /// Source companion for BestFitAreaProperty, kept in "BestFit Options" with its value form.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "BestFitArea")]
        [System.ComponentModel.Category("BestFit Options")]
        public System.Windows.Markup.MarkupExtension BestFitArea_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitAreaProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitAreaProperty, value); } }
		/// <summary>
		/// Int32 with no validation here, so zero or negative row counts reach SetValue exactly as
		/// written.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "BestFitMaxRowCount")]
		[System.ComponentModel.Category("BestFit Options")]
		public System.Int32 BestFitMaxRowCount { get { return GetValue<System.Int32>(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitMaxRowCountProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitMaxRowCountProperty, value); } }
        /// <summary>
        /// MarkupExtension form for BestFitMaxRowCountProperty, also in "BestFit Options".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "BestFitMaxRowCount")]
        [System.ComponentModel.Category("BestFit Options")]
        public System.Windows.Markup.MarkupExtension BestFitMaxRowCount_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitMaxRowCountProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitMaxRowCountProperty, value); } }
		/// <summary>
		/// Its type, BestFitMode, comes from DevExpress.Xpf.Core rather than the PivotGrid
		/// namespace, yet the dependency property it forwards to is still
		/// PivotGridField.BestFitModeProperty.
		/// </summary>
		[System.ComponentModel.Category("BestFit Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "BestFitMode")]
		public DevExpress.Xpf.Core.BestFitMode BestFitMode { get { return GetValue<DevExpress.Xpf.Core.BestFitMode>(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitModeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitModeProperty, value); } }
        /// <summary>
        /// Source twin for BestFitModeProperty. It is the last member in the "BestFit Options"
        /// category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "BestFitMode")]
        [System.ComponentModel.Category("BestFit Options")]
        public System.Windows.Markup.MarkupExtension BestFitMode_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitModeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.BestFitModeProperty, value); } }
		/// <summary>
		/// Non-nullable bool under "Data", forwarded to CalculateHiddenSummariesProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "CalculateHiddenSummaries")]
		[System.ComponentModel.Category("Data")]
		public System.Boolean CalculateHiddenSummaries { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.CalculateHiddenSummariesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.CalculateHiddenSummariesProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for CalculateHiddenSummariesProperty, sharing the "Data"
        /// category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "CalculateHiddenSummaries")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension CalculateHiddenSummaries_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.CalculateHiddenSummariesProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.CalculateHiddenSummariesProperty, value); } }
		/// <summary>
		/// String under "Appearance". Null and empty strings both reach SetValue as given, because
		/// this class performs no substitution.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Caption")]
		public System.String Caption { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.CaptionProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.CaptionProperty, value); } }
        /// <summary>
        /// Source form for CaptionProperty. A MarkupExtension here lets the caption come from an
        /// extension object rather than a literal string.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Caption")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension Caption_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.CaptionProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.CaptionProperty, value); } }
		/// <summary>
		/// String under "Appearance". This class stores it through SetValue without parsing or
		/// validating it as a format, so a malformed format string is not detected here.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "CellFormat")]
		public System.String CellFormat { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.CellFormatProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.CellFormatProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for CellFormatProperty, in "Appearance" like its value form.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "CellFormat")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension CellFormat_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.CellFormatProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.CellFormatProperty, value); } }
		/// <summary>
		/// DataTemplate in "Templates". CellTemplateSelector below is stored under its own
		/// dependency property, and this class never chooses between the template and the selector.
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "CellTemplate")]
		public System.Windows.DataTemplate CellTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridField.CellTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.CellTemplateProperty, value); } }
        /// <summary>
        /// Source companion for CellTemplateProperty, which lets an extension object supply the
        /// cell template.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "CellTemplate")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension CellTemplate_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.CellTemplateProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.CellTemplateProperty, value); } }
		/// <summary>
		/// Typed as System.Windows.Controls.DataTemplateSelector and forwarded to
		/// CellTemplateSelectorProperty. Like CellTemplate, it is grouped under "Templates".
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "CellTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector CellTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridField.CellTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.CellTemplateSelectorProperty, value); } }
        /// <summary>
        /// MarkupExtension form for CellTemplateSelectorProperty, completing the cell template
        /// quartet of two values and two sources.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "CellTemplateSelector")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension CellTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.CellTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.CellTemplateSelectorProperty, value); } }
		/// <summary>
		/// String under "Appearance", forwarded to DisplayFolderProperty unchanged, so any folder
		/// separators inside it are not interpreted by this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "DisplayFolder")]
		[System.ComponentModel.Category("Appearance")]
		public System.String DisplayFolder { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.DisplayFolderProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.DisplayFolderProperty, value); } }
        /// <summary>
        /// Source twin for DisplayFolderProperty in "Appearance".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "DisplayFolder")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension DisplayFolder_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.DisplayFolderProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.DisplayFolderProperty, value); } }
		/// <summary>
		/// Carries Browsable(false) and no Category, so property browsers that honour
		/// BrowsableAttribute hide it. Code and markup can still read and write it. Its type,
		/// System.Windows.Size, is a struct, so the typed setter cannot accept null.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "DropDownFilterListSize")]
		public System.Windows.Size DropDownFilterListSize { get { return GetValue<System.Windows.Size>(DevExpress.Xpf.PivotGrid.PivotGridField.DropDownFilterListSizeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.DropDownFilterListSizeProperty, value); } }
        /// <summary>
        /// Also Browsable(false), so both halves of the DropDownFilterListSize pair stay hidden
        /// from property browsers together.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "DropDownFilterListSize")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension DropDownFilterListSize_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.DropDownFilterListSizeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.DropDownFilterListSizeProperty, value); } }
		/// <summary>
		/// String under "Appearance" for EmptyCellTextProperty. It is a separate property from
		/// EmptyValueText below.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "EmptyCellText")]
		public System.String EmptyCellText { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.EmptyCellTextProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.EmptyCellTextProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for EmptyCellTextProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "EmptyCellText")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension EmptyCellText_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.EmptyCellTextProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.EmptyCellTextProperty, value); } }
		/// <summary>
		/// String under "Appearance" for EmptyValueTextProperty, kept apart from
		/// EmptyCellTextProperty, so each text is set independently.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "EmptyValueText")]
		[System.ComponentModel.Category("Appearance")]
		public System.String EmptyValueText { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.EmptyValueTextProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.EmptyValueTextProperty, value); } }
        /// <summary>
        /// Source form for EmptyValueTextProperty, using the same description string and category
        /// as its value form.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "EmptyValueText")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension EmptyValueText_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.EmptyValueTextProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.EmptyValueTextProperty, value); } }
		/// <summary>
		/// Non-nullable bool under "Data", forwarded to ExpandedInFieldsGroupProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ExpandedInFieldsGroup")]
		[System.ComponentModel.Category("Data")]
		public System.Boolean ExpandedInFieldsGroup { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ExpandedInFieldsGroupProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ExpandedInFieldsGroupProperty, value); } }
        /// <summary>
        /// Extension-valued twin for ExpandedInFieldsGroupProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ExpandedInFieldsGroup")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension ExpandedInFieldsGroup_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ExpandedInFieldsGroupProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ExpandedInFieldsGroupProperty, value); } }
		/// <summary>
		/// Typed as IEnumerable, so any sequence is accepted. This class forwards the same
		/// reference to SetValue and never enumerates it, which means a lazily evaluated sequence
		/// is not run here.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "FieldFilterValues")]
		public System.Collections.IEnumerable FieldFilterValues { get { return GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.PivotGrid.PivotGridField.FieldFilterValuesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.FieldFilterValuesProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for FieldFilterValuesProperty under "Data".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "FieldFilterValues")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension FieldFilterValues_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.FieldFilterValuesProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.FieldFilterValuesProperty, value); } }
		/// <summary>
		/// String under "Data", forwarded unchanged to FieldNameProperty; this class does not check
		/// that the name exists anywhere.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "FieldName")]
		public System.String FieldName { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.FieldNameProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.FieldNameProperty, value); } }
        /// <summary>
        /// Source form for FieldNameProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "FieldName")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension FieldName_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.FieldNameProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.FieldNameProperty, value); } }
		/// <summary>
		/// Typed as FieldFilterType in "Data", forwarded to FilterTypeProperty.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "FilterType")]
		public DevExpress.Xpf.PivotGrid.FieldFilterType FilterType { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldFilterType>(DevExpress.Xpf.PivotGrid.PivotGridField.FilterTypeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.FilterTypeProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for FilterTypeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "FilterType")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension FilterType_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.FilterTypeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.FilterTypeProperty, value); } }
		/// <summary>
		/// String under "Appearance" for GrandTotalCellFormatProperty. It is independent of
		/// CellFormat and TotalCellFormat, which map to their own properties.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GrandTotalCellFormat")]
		public System.String GrandTotalCellFormat { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.GrandTotalCellFormatProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.GrandTotalCellFormatProperty, value); } }
        /// <summary>
        /// Source companion for GrandTotalCellFormatProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GrandTotalCellFormat")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension GrandTotalCellFormat_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.GrandTotalCellFormatProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.GrandTotalCellFormatProperty, value); } }
		/// <summary>
		/// String under "Appearance", forwarded to GrandTotalTextProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GrandTotalText")]
		public System.String GrandTotalText { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.GrandTotalTextProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.GrandTotalTextProperty, value); } }
        /// <summary>
        /// MarkupExtension form for GrandTotalTextProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GrandTotalText")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension GrandTotalText_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.GrandTotalTextProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.GrandTotalTextProperty, value); } }
		/// <summary>
		/// Holds a PivotGridGroup object reference. GroupName and GroupIndex below are separate
		/// properties, and this class does not keep them consistent with the object set here.
		/// </summary>
		[System.ComponentModel.Category("Behaviour")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Group")]
		public DevExpress.Xpf.PivotGrid.PivotGridGroup Group { get { return GetValue<DevExpress.Xpf.PivotGrid.PivotGridGroup>(DevExpress.Xpf.PivotGrid.PivotGridField.GroupProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.GroupProperty, value); } }
        /// <summary>
        /// Source twin for GroupProperty, which lets an extension supply the group object instead
        /// of a direct reference.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Group")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension Group_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.GroupProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.GroupProperty, value); } }
		/// <summary>
		/// Int32 under "Data", whereas Group and GroupName sit in "Behaviour". It forwards to
		/// GroupIndexProperty with no range check.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GroupIndex")]
		public System.Int32 GroupIndex { get { return GetValue<System.Int32>(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIndexProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIndexProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for GroupIndexProperty in "Data".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GroupIndex")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension GroupIndex_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIndexProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIndexProperty, value); } }
		/// <summary>
		/// Typed as FieldGroupInterval under "Behaviour", forwarded to GroupIntervalProperty.
		/// </summary>
		[System.ComponentModel.Category("Behaviour")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GroupInterval")]
		public DevExpress.Xpf.PivotGrid.FieldGroupInterval GroupInterval { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldGroupInterval>(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIntervalProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIntervalProperty, value); } }
        /// <summary>
        /// Source form for GroupIntervalProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GroupInterval")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension GroupInterval_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIntervalProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIntervalProperty, value); } }
		/// <summary>
		/// Int32 under "Behaviour". Zero and negative ranges pass to SetValue unchanged, since this
		/// class does no checking.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GroupIntervalNumericRange")]
		[System.ComponentModel.Category("Behaviour")]
		public System.Int32 GroupIntervalNumericRange { get { return GetValue<System.Int32>(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIntervalNumericRangeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIntervalNumericRangeProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for GroupIntervalNumericRangeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GroupIntervalNumericRange")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension GroupIntervalNumericRange_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIntervalNumericRangeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.GroupIntervalNumericRangeProperty, value); } }
		/// <summary>
		/// String under "Behaviour" for GroupNameProperty. It is stored separately from the Group
		/// object reference above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GroupName")]
		[System.ComponentModel.Category("Behaviour")]
		public System.String GroupName { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.GroupNameProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.GroupNameProperty, value); } }
        /// <summary>
        /// Source companion for GroupNameProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "GroupName")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension GroupName_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.GroupNameProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.GroupNameProperty, value); } }
		/// <summary>
		/// Typed as System.Windows.Style, so this style type carries another Style object as one of
		/// its values, forwarded to HeaderContentStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderContentStyle")]
		public System.Windows.Style HeaderContentStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderContentStyleProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderContentStyleProperty, value); } }
        /// <summary>
        /// MarkupExtension form for HeaderContentStyleProperty in "Appearance".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderContentStyle")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension HeaderContentStyle_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderContentStyleProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderContentStyleProperty, value); } }
		/// <summary>
		/// Typed as ImageSource and, unlike most members, carries no Category attribute. Designers
		/// that group by CategoryAttribute therefore place it in their default group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderImage")]
		public System.Windows.Media.ImageSource HeaderImage { get { return GetValue<System.Windows.Media.ImageSource>(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderImageProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderImageProperty, value); } }
        /// <summary>
        /// Also has no Category attribute, so it lands in the same default group as HeaderImage.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderImage")]
        public System.Windows.Markup.MarkupExtension HeaderImage_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderImageProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderImageProperty, value); } }
		/// <summary>
		/// DataTemplate under "Templates" for HeaderListTemplateProperty. It is distinct from
		/// HeaderTemplate and HeaderTreeViewTemplate, each of which has its own property.
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderListTemplate")]
		public System.Windows.DataTemplate HeaderListTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderListTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderListTemplateProperty, value); } }
        /// <summary>
        /// Source companion for HeaderListTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderListTemplate")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension HeaderListTemplate_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderListTemplateProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderListTemplateProperty, value); } }
		/// <summary>
		/// DataTemplateSelector for HeaderListTemplateSelectorProperty. It is stored independently
		/// of HeaderListTemplate.
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderListTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector HeaderListTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderListTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderListTemplateSelectorProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for HeaderListTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderListTemplateSelector")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension HeaderListTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderListTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderListTemplateSelectorProperty, value); } }
		/// <summary>
		/// DataTemplate under "Templates", forwarded to HeaderTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderTemplate")]
		public System.Windows.DataTemplate HeaderTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTemplateProperty, value); } }
        /// <summary>
        /// Source form for HeaderTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderTemplate")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension HeaderTemplate_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTemplateProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTemplateProperty, value); } }
		/// <summary>
		/// DataTemplateSelector forwarded to HeaderTemplateSelectorProperty.
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector HeaderTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTemplateSelectorProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for HeaderTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderTemplateSelector")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension HeaderTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTemplateSelectorProperty, value); } }
		/// <summary>
		/// DataTemplate under "Templates" for HeaderTreeViewTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderTreeViewTemplate")]
		public System.Windows.DataTemplate HeaderTreeViewTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTreeViewTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTreeViewTemplateProperty, value); } }
        /// <summary>
        /// Source twin for HeaderTreeViewTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderTreeViewTemplate")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension HeaderTreeViewTemplate_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTreeViewTemplateProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTreeViewTemplateProperty, value); } }
		/// <summary>
		/// DataTemplateSelector for HeaderTreeViewTemplateSelectorProperty. It is the last header
		/// template member in the "Templates" category.
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderTreeViewTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector HeaderTreeViewTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTreeViewTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTreeViewTemplateSelectorProperty, value); } }
        /// <summary>
        /// MarkupExtension form for HeaderTreeViewTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HeaderTreeViewTemplateSelector")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension HeaderTreeViewTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTreeViewTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HeaderTreeViewTemplateSelectorProperty, value); } }
		/// <summary>
		/// System.Double under "Layout". NaN, infinities and negative numbers are all valid doubles
		/// and pass through to SetValue unchanged here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Height")]
		[System.ComponentModel.Category("Layout")]
		public System.Double Height { get { return GetValue<System.Double>(DevExpress.Xpf.PivotGrid.PivotGridField.HeightProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HeightProperty, value); } }
        /// <summary>
        /// Source companion for HeightProperty in "Layout".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Height")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension Height_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HeightProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HeightProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "View Options", the first member of that category in the file's
		/// alphabetical order.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HideEmptyVariationItems")]
		[System.ComponentModel.Category("View Options")]
		public System.Boolean HideEmptyVariationItems { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.HideEmptyVariationItemsProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.HideEmptyVariationItemsProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for HideEmptyVariationItemsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "HideEmptyVariationItems")]
        [System.ComponentModel.Category("View Options")]
        public System.Windows.Markup.MarkupExtension HideEmptyVariationItems_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.HideEmptyVariationItemsProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.HideEmptyVariationItemsProperty, value); } }
		/// <summary>
		/// Typed as PivotKpiGraphic and, like HeaderImage, has no Category attribute.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "KpiGraphic")]
		public DevExpress.Xpf.PivotGrid.PivotKpiGraphic KpiGraphic { get { return GetValue<DevExpress.Xpf.PivotGrid.PivotKpiGraphic>(DevExpress.Xpf.PivotGrid.PivotGridField.KpiGraphicProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.KpiGraphicProperty, value); } }
        /// <summary>
        /// Source form for KpiGraphicProperty, also without a Category attribute, so the pair stays
        /// in one group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "KpiGraphic")]
        public System.Windows.Markup.MarkupExtension KpiGraphic_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.KpiGraphicProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.KpiGraphicProperty, value); } }
		/// <summary>
		/// Double under "Layout" for MinHeightProperty. This class enforces no relation to Height,
		/// so a MinHeight above Height is passed on as set.
		/// </summary>
		[System.ComponentModel.Category("Layout")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "MinHeight")]
		public System.Double MinHeight { get { return GetValue<System.Double>(DevExpress.Xpf.PivotGrid.PivotGridField.MinHeightProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.MinHeightProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for MinHeightProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "MinHeight")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension MinHeight_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.MinHeightProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.MinHeightProperty, value); } }
		/// <summary>
		/// Double under "Layout" for MinWidthProperty, likewise unchecked against Width.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "MinWidth")]
		[System.ComponentModel.Category("Layout")]
		public System.Double MinWidth { get { return GetValue<System.Double>(DevExpress.Xpf.PivotGrid.PivotGridField.MinWidthProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.MinWidthProperty, value); } }
        /// <summary>
        /// Source twin for MinWidthProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "MinWidth")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension MinWidth_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.MinWidthProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.MinWidthProperty, value); } }
		/// <summary>
		/// String under "Appearance", forwarded to OlapDimensionCaptionProperty; it is kept apart
		/// from Caption.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "OlapDimensionCaption")]
		public System.String OlapDimensionCaption { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.OlapDimensionCaptionProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.OlapDimensionCaptionProperty, value); } }
        /// <summary>
        /// MarkupExtension form for OlapDimensionCaptionProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "OlapDimensionCaption")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension OlapDimensionCaption_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.OlapDimensionCaptionProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.OlapDimensionCaptionProperty, value); } }
		/// <summary>
		/// Nullable&lt;bool&gt; in "Data Options", a category different from "Data". A null value
		/// reaches SetValue as a null reference rather than false.
		/// </summary>
		[System.ComponentModel.Category("Data Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "OlapFilterByUniqueName")]
		public System.Nullable<System.Boolean> OlapFilterByUniqueName { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.PivotGrid.PivotGridField.OlapFilterByUniqueNameProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.OlapFilterByUniqueNameProperty, value); } }
        /// <summary>
        /// Source companion for OlapFilterByUniqueNameProperty in "Data Options".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "OlapFilterByUniqueName")]
        [System.ComponentModel.Category("Data Options")]
        public System.Windows.Markup.MarkupExtension OlapFilterByUniqueName_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.OlapFilterByUniqueNameProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.OlapFilterByUniqueNameProperty, value); } }
		/// <summary>
		/// Typed as FieldOLAPFilterUsingWhereClause under "Behavior Options". That spelling differs
		/// from the "Behaviour" used elsewhere, so the two form separate groups in a designer.
		/// </summary>
		[System.ComponentModel.Category("Behavior Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "OlapFilterUsingWhereClause")]
		public DevExpress.Xpf.PivotGrid.FieldOLAPFilterUsingWhereClause OlapFilterUsingWhereClause { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldOLAPFilterUsingWhereClause>(DevExpress.Xpf.PivotGrid.PivotGridField.OlapFilterUsingWhereClauseProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.OlapFilterUsingWhereClauseProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for OlapFilterUsingWhereClauseProperty, with the matching "Behavior
        /// Options" category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "OlapFilterUsingWhereClause")]
        [System.ComponentModel.Category("Behavior Options")]
        public System.Windows.Markup.MarkupExtension OlapFilterUsingWhereClause_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.OlapFilterUsingWhereClauseProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.OlapFilterUsingWhereClauseProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "Data Options", forwarded to OlapUseNonEmptyProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "OlapUseNonEmpty")]
		[System.ComponentModel.Category("Data Options")]
		public System.Boolean OlapUseNonEmpty { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.OlapUseNonEmptyProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.OlapUseNonEmptyProperty, value); } }
        /// <summary>
        /// Source form for OlapUseNonEmptyProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "OlapUseNonEmpty")]
        [System.ComponentModel.Category("Data Options")]
        public System.Windows.Markup.MarkupExtension OlapUseNonEmpty_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.OlapUseNonEmptyProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.OlapUseNonEmptyProperty, value); } }
		/// <summary>
		/// DataTemplate in "Print Templates", a category separate from "Templates". It is kept
		/// distinct from CellTemplate, which maps to its own property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintCellTemplate")]
		[System.ComponentModel.Category("Print Templates")]
		public System.Windows.DataTemplate PrintCellTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridField.PrintCellTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.PrintCellTemplateProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for PrintCellTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintCellTemplate")]
        [System.ComponentModel.Category("Print Templates")]
        public System.Windows.Markup.MarkupExtension PrintCellTemplate_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.PrintCellTemplateProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.PrintCellTemplateProperty, value); } }
		/// <summary>
		/// DataTemplateSelector for PrintCellTemplateSelectorProperty, independent of
		/// CellTemplateSelector.
		/// </summary>
		[System.ComponentModel.Category("Print Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintCellTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector PrintCellTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridField.PrintCellTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.PrintCellTemplateSelectorProperty, value); } }
        /// <summary>
        /// Source twin for PrintCellTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintCellTemplateSelector")]
        [System.ComponentModel.Category("Print Templates")]
        public System.Windows.Markup.MarkupExtension PrintCellTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.PrintCellTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.PrintCellTemplateSelectorProperty, value); } }
		/// <summary>
		/// DataTemplate under "Print Templates", forwarded to PrintHeaderTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Print Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintHeaderTemplate")]
		public System.Windows.DataTemplate PrintHeaderTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridField.PrintHeaderTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.PrintHeaderTemplateProperty, value); } }
        /// <summary>
        /// MarkupExtension form for PrintHeaderTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintHeaderTemplate")]
        [System.ComponentModel.Category("Print Templates")]
        public System.Windows.Markup.MarkupExtension PrintHeaderTemplate_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.PrintHeaderTemplateProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.PrintHeaderTemplateProperty, value); } }
		/// <summary>
		/// DataTemplateSelector for PrintHeaderTemplateSelectorProperty.
		/// </summary>
		[System.ComponentModel.Category("Print Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintHeaderTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector PrintHeaderTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridField.PrintHeaderTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.PrintHeaderTemplateSelectorProperty, value); } }
        /// <summary>
        /// Source companion for PrintHeaderTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintHeaderTemplateSelector")]
        [System.ComponentModel.Category("Print Templates")]
        public System.Windows.Markup.MarkupExtension PrintHeaderTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.PrintHeaderTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.PrintHeaderTemplateSelectorProperty, value); } }
		/// <summary>
		/// DataTemplate under "Print Templates" for PrintValueTemplateProperty, separate from
		/// ValueTemplate.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintValueTemplate")]
		[System.ComponentModel.Category("Print Templates")]
		public System.Windows.DataTemplate PrintValueTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridField.PrintValueTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.PrintValueTemplateProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for PrintValueTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintValueTemplate")]
        [System.ComponentModel.Category("Print Templates")]
        public System.Windows.Markup.MarkupExtension PrintValueTemplate_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.PrintValueTemplateProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.PrintValueTemplateProperty, value); } }
		/// <summary>
		/// DataTemplateSelector for PrintValueTemplateSelectorProperty. It is the last of the six
		/// "Print Templates" members.
		/// </summary>
		[System.ComponentModel.Category("Print Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintValueTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector PrintValueTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridField.PrintValueTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.PrintValueTemplateSelectorProperty, value); } }
        /// <summary>
        /// Source form for PrintValueTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "PrintValueTemplateSelector")]
        [System.ComponentModel.Category("Print Templates")]
        public System.Windows.Markup.MarkupExtension PrintValueTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.PrintValueTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.PrintValueTemplateSelectorProperty, value); } }
		/// <summary>
		/// Non-nullable bool under "Data", forwarded to RunningTotalProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "RunningTotal")]
		[System.ComponentModel.Category("Data")]
		public System.Boolean RunningTotal { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.RunningTotalProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.RunningTotalProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for RunningTotalProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "RunningTotal")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension RunningTotal_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.RunningTotalProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.RunningTotalProperty, value); } }
		/// <summary>
		/// Non-nullable bool under "Data" for ShowBlankFilterValuesProperty.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowBlankFilterValues")]
		public System.Boolean ShowBlankFilterValues { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowBlankFilterValuesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowBlankFilterValuesProperty, value); } }
        /// <summary>
        /// Source twin for ShowBlankFilterValuesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowBlankFilterValues")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension ShowBlankFilterValues_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowBlankFilterValuesProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowBlankFilterValuesProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "View Options" for ShowCustomTotalsProperty. It is independent of
		/// ShowTotals and ShowGrandTotal in this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowCustomTotals")]
		[System.ComponentModel.Category("View Options")]
		public System.Boolean ShowCustomTotals { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowCustomTotalsProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowCustomTotalsProperty, value); } }
        /// <summary>
        /// MarkupExtension form for ShowCustomTotalsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowCustomTotals")]
        [System.ComponentModel.Category("View Options")]
        public System.Windows.Markup.MarkupExtension ShowCustomTotals_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowCustomTotalsProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowCustomTotalsProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "View Options", forwarded to ShowGrandTotalProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowGrandTotal")]
		[System.ComponentModel.Category("View Options")]
		public System.Boolean ShowGrandTotal { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowGrandTotalProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowGrandTotalProperty, value); } }
        /// <summary>
        /// Source companion for ShowGrandTotalProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowGrandTotal")]
        [System.ComponentModel.Category("View Options")]
        public System.Windows.Markup.MarkupExtension ShowGrandTotal_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowGrandTotalProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowGrandTotalProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "View Options" for ShowInCustomizationFormProperty. This class does
		/// not link it to AllowDragInCustomizationForm.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowInCustomizationForm")]
		[System.ComponentModel.Category("View Options")]
		public System.Boolean ShowInCustomizationForm { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInCustomizationFormProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInCustomizationFormProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for ShowInCustomizationFormProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowInCustomizationForm")]
        [System.ComponentModel.Category("View Options")]
        public System.Windows.Markup.MarkupExtension ShowInCustomizationForm_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInCustomizationFormProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInCustomizationFormProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "View Options", forwarded to ShowInExpressionEditorProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowInExpressionEditor")]
		[System.ComponentModel.Category("View Options")]
		public System.Boolean ShowInExpressionEditor { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInExpressionEditorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInExpressionEditorProperty, value); } }
        /// <summary>
        /// Source form for ShowInExpressionEditorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowInExpressionEditor")]
        [System.ComponentModel.Category("View Options")]
        public System.Windows.Markup.MarkupExtension ShowInExpressionEditor_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInExpressionEditorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInExpressionEditorProperty, value); } }
		/// <summary>
		/// Non-nullable bool with no Category attribute, unlike its "View Options" neighbours, so a
		/// designer grouping by category shows it apart from them.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowInPrefilter")]
		public System.Boolean ShowInPrefilter { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInPrefilterProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInPrefilterProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for ShowInPrefilterProperty, also without a Category
        /// attribute.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowInPrefilter")]
        public System.Windows.Markup.MarkupExtension ShowInPrefilter_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInPrefilterProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowInPrefilterProperty, value); } }
		/// <summary>
		/// Non-nullable bool under "Data", forwarded to ShowNewValuesProperty.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowNewValues")]
		public System.Boolean ShowNewValues { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowNewValuesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowNewValuesProperty, value); } }
        /// <summary>
        /// Source twin for ShowNewValuesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowNewValues")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension ShowNewValues_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowNewValuesProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowNewValuesProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "View Options" for ShowSummaryTypeNameProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowSummaryTypeName")]
		[System.ComponentModel.Category("View Options")]
		public System.Boolean ShowSummaryTypeName { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowSummaryTypeNameProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowSummaryTypeNameProperty, value); } }
        /// <summary>
        /// MarkupExtension form for ShowSummaryTypeNameProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowSummaryTypeName")]
        [System.ComponentModel.Category("View Options")]
        public System.Windows.Markup.MarkupExtension ShowSummaryTypeName_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowSummaryTypeNameProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowSummaryTypeNameProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "View Options", forwarded to ShowTotalsProperty.
		/// </summary>
		[System.ComponentModel.Category("View Options")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowTotals")]
		public System.Boolean ShowTotals { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowTotalsProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowTotalsProperty, value); } }
        /// <summary>
        /// Source companion for ShowTotalsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowTotals")]
        [System.ComponentModel.Category("View Options")]
        public System.Windows.Markup.MarkupExtension ShowTotals_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowTotalsProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowTotalsProperty, value); } }
		/// <summary>
		/// Non-nullable bool in "View Options" for ShowValuesProperty. It is the last member in
		/// that category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowValues")]
		[System.ComponentModel.Category("View Options")]
		public System.Boolean ShowValues { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.ShowValuesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ShowValuesProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for ShowValuesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ShowValues")]
        [System.ComponentModel.Category("View Options")]
        public System.Windows.Markup.MarkupExtension ShowValues_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ShowValuesProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ShowValuesProperty, value); } }
		/// <summary>
		/// String under "Behaviour", forwarded unchanged to SortByAttributeProperty.
		/// </summary>
		[System.ComponentModel.Category("Behaviour")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortByAttribute")]
		public System.String SortByAttribute { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.SortByAttributeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.SortByAttributeProperty, value); } }
        /// <summary>
        /// Source form for SortByAttributeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortByAttribute")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension SortByAttribute_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.SortByAttributeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.SortByAttributeProperty, value); } }
		/// <summary>
		/// Typed as Nullable&lt;FieldSummaryType&gt;, which by C# rules requires FieldSummaryType
		/// to be a value type. Null is therefore a distinct value here, while SortBySummaryType and
		/// SummaryType below use the non-nullable form of the same type.
		/// </summary>
		[System.ComponentModel.Category("Behaviour")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortByCustomTotalSummaryType")]
		public System.Nullable<DevExpress.Xpf.PivotGrid.FieldSummaryType> SortByCustomTotalSummaryType { get { return GetValue<System.Nullable<DevExpress.Xpf.PivotGrid.FieldSummaryType>>(DevExpress.Xpf.PivotGrid.PivotGridField.SortByCustomTotalSummaryTypeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.SortByCustomTotalSummaryTypeProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for SortByCustomTotalSummaryTypeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortByCustomTotalSummaryType")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension SortByCustomTotalSummaryType_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.SortByCustomTotalSummaryTypeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.SortByCustomTotalSummaryTypeProperty, value); } }
		/// <summary>
		/// Typed as PivotGridField, the same class this style targets, so the style holds a
		/// reference to a field instance. This class does not check that the referenced field
		/// differs from the one being styled, and keeps no link to SortByFieldName.
		/// </summary>
		[System.ComponentModel.Category("Behaviour")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortByField")]
		public DevExpress.Xpf.PivotGrid.PivotGridField SortByField { get { return GetValue<DevExpress.Xpf.PivotGrid.PivotGridField>(DevExpress.Xpf.PivotGrid.PivotGridField.SortByFieldProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.SortByFieldProperty, value); } }
        /// <summary>
        /// Source twin for SortByFieldProperty, which lets an extension supply the field reference.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortByField")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension SortByField_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.SortByFieldProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.SortByFieldProperty, value); } }
		/// <summary>
		/// String under "Behaviour" for SortByFieldNameProperty. It is stored separately from the
		/// SortByField object reference above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortByFieldName")]
		[System.ComponentModel.Category("Behaviour")]
		public System.String SortByFieldName { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.SortByFieldNameProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.SortByFieldNameProperty, value); } }
        /// <summary>
        /// MarkupExtension form for SortByFieldNameProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortByFieldName")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension SortByFieldName_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.SortByFieldNameProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.SortByFieldNameProperty, value); } }
		/// <summary>
		/// Non-nullable FieldSummaryType under "Behaviour". It is the same element type as the
		/// nullable SortByCustomTotalSummaryType above, yet a separate property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortBySummaryType")]
		[System.ComponentModel.Category("Behaviour")]
		public DevExpress.Xpf.PivotGrid.FieldSummaryType SortBySummaryType { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldSummaryType>(DevExpress.Xpf.PivotGrid.PivotGridField.SortBySummaryTypeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.SortBySummaryTypeProperty, value); } }
        /// <summary>
        /// Source companion for SortBySummaryTypeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortBySummaryType")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension SortBySummaryType_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.SortBySummaryTypeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.SortBySummaryTypeProperty, value); } }
		/// <summary>
		/// Typed as FieldSortMode under "Data", forwarded to SortModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortMode")]
		public DevExpress.Xpf.PivotGrid.FieldSortMode SortMode { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldSortMode>(DevExpress.Xpf.PivotGrid.PivotGridField.SortModeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.SortModeProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for SortModeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortMode")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension SortMode_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.SortModeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.SortModeProperty, value); } }
		/// <summary>
		/// Typed as FieldSortOrder under "Data", forwarded to SortOrderProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortOrder")]
		[System.ComponentModel.Category("Data")]
		public DevExpress.Xpf.PivotGrid.FieldSortOrder SortOrder { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldSortOrder>(DevExpress.Xpf.PivotGrid.PivotGridField.SortOrderProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.SortOrderProperty, value); } }
        /// <summary>
        /// Source form for SortOrderProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SortOrder")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension SortOrder_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.SortOrderProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.SortOrderProperty, value); } }
		/// <summary>
		/// Typed as FieldSummaryDisplayType under "Data". It is kept apart from SummaryType, which
		/// uses FieldSummaryType.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SummaryDisplayType")]
		[System.ComponentModel.Category("Data")]
		public DevExpress.Xpf.PivotGrid.FieldSummaryDisplayType SummaryDisplayType { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldSummaryDisplayType>(DevExpress.Xpf.PivotGrid.PivotGridField.SummaryDisplayTypeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.SummaryDisplayTypeProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for SummaryDisplayTypeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SummaryDisplayType")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension SummaryDisplayType_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.SummaryDisplayTypeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.SummaryDisplayTypeProperty, value); } }
		/// <summary>
		/// Non-nullable FieldSummaryType under "Data", forwarded to SummaryTypeProperty. It shares
		/// its type with SortBySummaryType but not its dependency property.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SummaryType")]
		public DevExpress.Xpf.PivotGrid.FieldSummaryType SummaryType { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldSummaryType>(DevExpress.Xpf.PivotGrid.PivotGridField.SummaryTypeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.SummaryTypeProperty, value); } }
        /// <summary>
        /// Source twin for SummaryTypeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "SummaryType")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension SummaryType_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.SummaryTypeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.SummaryTypeProperty, value); } }
		/// <summary>
		/// Int32 under "Data". Zero and negative counts pass to SetValue unchanged, since this
		/// class adds no range check.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TopValueCount")]
		public System.Int32 TopValueCount { get { return GetValue<System.Int32>(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueCountProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueCountProperty, value); } }
        /// <summary>
        /// MarkupExtension form for TopValueCountProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TopValueCount")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension TopValueCount_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueCountProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueCountProperty, value); } }
		/// <summary>
		/// Typed as FieldTopValueMode under "Data", forwarded to TopValueModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TopValueMode")]
		public DevExpress.Xpf.PivotGrid.FieldTopValueMode TopValueMode { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldTopValueMode>(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueModeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueModeProperty, value); } }
        /// <summary>
        /// Source companion for TopValueModeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TopValueMode")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension TopValueMode_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueModeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueModeProperty, value); } }
		/// <summary>
		/// Non-nullable bool under "Data" for TopValueShowOthersProperty.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TopValueShowOthers")]
		public System.Boolean TopValueShowOthers { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueShowOthersProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueShowOthersProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for TopValueShowOthersProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TopValueShowOthers")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension TopValueShowOthers_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueShowOthersProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueShowOthersProperty, value); } }
		/// <summary>
		/// Typed as FieldTopValueType under "Data". This class does not link it to TopValueCount or
		/// TopValueMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TopValueType")]
		[System.ComponentModel.Category("Data")]
		public DevExpress.Xpf.PivotGrid.FieldTopValueType TopValueType { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldTopValueType>(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueTypeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueTypeProperty, value); } }
        /// <summary>
        /// Source form for TopValueTypeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TopValueType")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension TopValueType_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueTypeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.TopValueTypeProperty, value); } }
		/// <summary>
		/// String under "Appearance" for TotalCellFormatProperty. It is separate from CellFormat
		/// and GrandTotalCellFormat.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TotalCellFormat")]
		public System.String TotalCellFormat { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.TotalCellFormatProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.TotalCellFormatProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for TotalCellFormatProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TotalCellFormat")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension TotalCellFormat_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.TotalCellFormatProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.TotalCellFormatProperty, value); } }
		/// <summary>
		/// Typed as FieldTotalsVisibility under "Behaviour". This class keeps it independent of the
		/// bool ShowTotals, so both can be set with no check that they agree.
		/// </summary>
		[System.ComponentModel.Category("Behaviour")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TotalsVisibility")]
		public DevExpress.Xpf.PivotGrid.FieldTotalsVisibility TotalsVisibility { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldTotalsVisibility>(DevExpress.Xpf.PivotGrid.PivotGridField.TotalsVisibilityProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.TotalsVisibilityProperty, value); } }
        /// <summary>
        /// Source twin for TotalsVisibilityProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TotalsVisibility")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension TotalsVisibility_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.TotalsVisibilityProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.TotalsVisibilityProperty, value); } }
		/// <summary>
		/// String under "Appearance", forwarded to TotalValueFormatProperty. It is kept apart from
		/// ValueFormat.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TotalValueFormat")]
		public System.String TotalValueFormat { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.TotalValueFormatProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.TotalValueFormatProperty, value); } }
        /// <summary>
        /// MarkupExtension form for TotalValueFormatProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TotalValueFormat")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension TotalValueFormat_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.TotalValueFormatProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.TotalValueFormatProperty, value); } }
		/// <summary>
		/// ImageSource with no Category attribute, mirroring HeaderImage but addressing
		/// TreeViewHeaderImageProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TreeViewHeaderImage")]
		public System.Windows.Media.ImageSource TreeViewHeaderImage { get { return GetValue<System.Windows.Media.ImageSource>(DevExpress.Xpf.PivotGrid.PivotGridField.TreeViewHeaderImageProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.TreeViewHeaderImageProperty, value); } }
        /// <summary>
        /// Source companion for TreeViewHeaderImageProperty, likewise without a Category attribute.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "TreeViewHeaderImage")]
        public System.Windows.Markup.MarkupExtension TreeViewHeaderImage_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.TreeViewHeaderImageProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.TreeViewHeaderImageProperty, value); } }
		/// <summary>
		/// String under "Data", forwarded unchanged to UnboundExpressionProperty. This class
		/// neither parses the expression nor checks it against UnboundExpressionMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UnboundExpression")]
		[System.ComponentModel.Category("Data")]
		public System.String UnboundExpression { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundExpressionProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundExpressionProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for UnboundExpressionProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UnboundExpression")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension UnboundExpression_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundExpressionProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundExpressionProperty, value); } }
		/// <summary>
		/// Typed as FieldUnboundExpressionMode under "Data", forwarded to
		/// UnboundExpressionModeProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UnboundExpressionMode")]
		[System.ComponentModel.Category("Data")]
		public DevExpress.Xpf.PivotGrid.FieldUnboundExpressionMode UnboundExpressionMode { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldUnboundExpressionMode>(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundExpressionModeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundExpressionModeProperty, value); } }
        /// <summary>
        /// Source form for UnboundExpressionModeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UnboundExpressionMode")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension UnboundExpressionMode_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundExpressionModeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundExpressionModeProperty, value); } }
		/// <summary>
		/// String under "Data" for UnboundFieldNameProperty, stored separately from FieldName.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UnboundFieldName")]
		public System.String UnboundFieldName { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundFieldNameProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundFieldNameProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for UnboundFieldNameProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UnboundFieldName")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension UnboundFieldName_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundFieldNameProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundFieldNameProperty, value); } }
		/// <summary>
		/// Typed as FieldUnboundColumnType under "Data". The member is named UnboundType, yet its
		/// type name says UnboundColumnType, so searches by either name find only part of the pair.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UnboundType")]
		public DevExpress.Xpf.PivotGrid.FieldUnboundColumnType UnboundType { get { return GetValue<DevExpress.Xpf.PivotGrid.FieldUnboundColumnType>(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundTypeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundTypeProperty, value); } }
        /// <summary>
        /// Source twin for UnboundTypeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UnboundType")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension UnboundType_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundTypeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.UnboundTypeProperty, value); } }
		/// <summary>
		/// Nullable&lt;bool&gt; under "Data", the only nullable bool outside the "Customization
		/// Options" and "Data Options" groups.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UseNativeFormat")]
		[System.ComponentModel.Category("Data")]
		public System.Nullable<System.Boolean> UseNativeFormat { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.PivotGrid.PivotGridField.UseNativeFormatProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.UseNativeFormatProperty, value); } }
        /// <summary>
        /// MarkupExtension form for UseNativeFormatProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "UseNativeFormat")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension UseNativeFormat_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.UseNativeFormatProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.UseNativeFormatProperty, value); } }
		/// <summary>
		/// String under "Appearance", forwarded to ValueFormatProperty without validation.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ValueFormat")]
		public System.String ValueFormat { get { return GetValue<System.String>(DevExpress.Xpf.PivotGrid.PivotGridField.ValueFormatProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ValueFormatProperty, value); } }
        /// <summary>
        /// Source companion for ValueFormatProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ValueFormat")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension ValueFormat_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ValueFormatProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ValueFormatProperty, value); } }
		/// <summary>
		/// DataTemplate under "Templates" for ValueTemplateProperty. It is independent of
		/// PrintValueTemplate.
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ValueTemplate")]
		public System.Windows.DataTemplate ValueTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridField.ValueTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ValueTemplateProperty, value); } }
        /// <summary>
        /// MarkupExtension twin for ValueTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ValueTemplate")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension ValueTemplate_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ValueTemplateProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ValueTemplateProperty, value); } }
		/// <summary>
		/// DataTemplateSelector for ValueTemplateSelectorProperty. It is the last member in the
		/// "Templates" category.
		/// </summary>
		[System.ComponentModel.Category("Templates")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ValueTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ValueTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridField.ValueTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.ValueTemplateSelectorProperty, value); } }
        /// <summary>
        /// Source form for ValueTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "ValueTemplateSelector")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension ValueTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.ValueTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.ValueTemplateSelectorProperty, value); } }
		/// <summary>
		/// Non-nullable bool under "Behaviour", forwarded to VisibleProperty. The bool AllowHide
		/// above is a separate property, and this class does not link the two.
		/// </summary>
		[System.ComponentModel.Category("Behaviour")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Visible")]
		public System.Boolean Visible { get { return GetValue<System.Boolean>(DevExpress.Xpf.PivotGrid.PivotGridField.VisibleProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.VisibleProperty, value); } }
        /// <summary>
        /// MarkupExtension companion for VisibleProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Visible")]
        [System.ComponentModel.Category("Behaviour")]
        public System.Windows.Markup.MarkupExtension Visible_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.VisibleProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.VisibleProperty, value); } }
		/// <summary>
		/// Double under "Layout" for WidthProperty. It is unchecked against MinWidth, and NaN or
		/// negative values pass through unchanged.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Width")]
		[System.ComponentModel.Category("Layout")]
		public System.Double Width { get { return GetValue<System.Double>(DevExpress.Xpf.PivotGrid.PivotGridField.WidthProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridField)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridField.WidthProperty, value); } }
        /// <summary>
        /// Source twin for WidthProperty. It closes the alphabetical run of members, so a new pair
        /// added in order would go after or before this one by name.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridField), "Width")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension Width_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridField.WidthProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridField.WidthProperty, value); } }
    }
}
