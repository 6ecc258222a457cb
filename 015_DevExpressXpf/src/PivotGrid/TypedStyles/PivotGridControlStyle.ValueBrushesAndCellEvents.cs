/*
 * Exposes part of PivotGridControl's dependency properties and routed events as strongly typed
 * members of a style object. Each setting appears as a pair: a typed property whose getter calls
 * the base GetValue helper with the property identifier and the owner type PivotGridControl and
 * whose setter calls SetValue, and a matching _Source property of type MarkupExtension that reads
 * through GetSource_ and writes through base.SetSource on the same identifier. Events hold no
 * state here; their add and remove accessors pass the handler to AddHandler and RemoveHandler
 * together with the control's routed event identifier. This part of the class declares no fields,
 * so all storage and lookup rest with the base ControlStyle helpers.
 */
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Media;
    using System.Windows.Markup;
    using System.ComponentModel;
    using DevExpress.Xpf.TypedStyles;

    public partial class PivotGridControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Typed bool view of ShowOnlyAvailableFilterItemsProperty. The getter gives GetValue both
		/// the identifier and typeof(PivotGridControl), and the setter hands the value to SetValue
		/// under the same identifier. The nameof inside the description attribute means that
		/// renaming the control member breaks compilation here, so the text cannot silently point
		/// at a missing member.
		/// </summary>
		[Category("Filter Popup Options")]
		[DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowOnlyAvailableFilterItems))]
		public bool ShowOnlyAvailableFilterItems { get { return GetValue<bool>(PivotGridControl.ShowOnlyAvailableFilterItemsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowOnlyAvailableFilterItemsProperty, value); } }
        /// <summary>
        /// Companion of ShowOnlyAvailableFilterItems that takes a MarkupExtension, such as a
        /// binding or a resource reference, in place of a literal bool. Both members are keyed on
        /// ShowOnlyAvailableFilterItemsProperty, so they describe one setting from two sides. Reads
        /// go through GetSource_ and writes go through base.SetSource.
        /// </summary>
        [Category("Filter Popup Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowOnlyAvailableFilterItems))]
		public MarkupExtension ShowOnlyAvailableFilterItems_Source { get { return GetSource_(PivotGridControl.ShowOnlyAvailableFilterItemsProperty); } set { base.SetSource(PivotGridControl.ShowOnlyAvailableFilterItemsProperty, value); } }

        /// <summary>
        /// The member and its type share the name ShowPrefilterPanelMode. C# resolves the generic
        /// argument of GetValue&lt;ShowPrefilterPanelMode&gt; as the type, so the getter compiles.
        /// The value reaches SetValue with no range check in this setter.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowPrefilterPanelMode))]
		public ShowPrefilterPanelMode ShowPrefilterPanelMode { get { return GetValue<ShowPrefilterPanelMode>(PivotGridControl.ShowPrefilterPanelModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowPrefilterPanelModeProperty, value); } }
        /// <summary>
        /// MarkupExtension form of ShowPrefilterPanelMode, keyed on the same
        /// ShowPrefilterPanelModeProperty identifier. Like the typed member, it carries the Data
        /// category, so both sides of the pair group together.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowPrefilterPanelMode))]
		public MarkupExtension ShowPrefilterPanelMode_Source { get { return GetSource_(PivotGridControl.ShowPrefilterPanelModeProperty); } set { base.SetSource(PivotGridControl.ShowPrefilterPanelModeProperty, value); } }

        /// <summary>
        /// Bool wrapper for ShowRowGrandTotalHeaderProperty, grouped under View Options. Any change
        /// to the identifier has to be made in both accessors and in the _Source twin below, or the
        /// pair would stop addressing one setting.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowRowGrandTotalHeader))]
		public bool ShowRowGrandTotalHeader { get { return GetValue<bool>(PivotGridControl.ShowRowGrandTotalHeaderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowRowGrandTotalHeaderProperty, value); } }
        /// <summary>
        /// Source-side twin of ShowRowGrandTotalHeader. It accepts a markup extension instead of a
        /// bool for the same dependency property.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowRowGrandTotalHeader))]
		public MarkupExtension ShowRowGrandTotalHeader_Source { get { return GetSource_(PivotGridControl.ShowRowGrandTotalHeaderProperty); } set { base.SetSource(PivotGridControl.ShowRowGrandTotalHeaderProperty, value); } }

        /// <summary>
        /// Bool wrapper for ShowRowGrandTotalsProperty. It follows the same GetValue and SetValue
        /// pattern as its neighbours and adds no logic of its own.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowRowGrandTotals))]
		public bool ShowRowGrandTotals { get { return GetValue<bool>(PivotGridControl.ShowRowGrandTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowRowGrandTotalsProperty, value); } }
        /// <summary>
        /// MarkupExtension entry point for ShowRowGrandTotalsProperty. The getter returns whatever
        /// GetSource_ holds for that identifier.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowRowGrandTotals))]
		public MarkupExtension ShowRowGrandTotals_Source { get { return GetSource_(PivotGridControl.ShowRowGrandTotalsProperty); } set { base.SetSource(PivotGridControl.ShowRowGrandTotalsProperty, value); } }

        /// <summary>
        /// Bool wrapper for ShowRowHeadersProperty. The owner type passed to GetValue is
        /// PivotGridControl here, as it is for every typed getter in this class.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowRowHeaders))]
		public bool ShowRowHeaders { get { return GetValue<bool>(PivotGridControl.ShowRowHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowRowHeadersProperty, value); } }
        /// <summary>
        /// MarkupExtension form of ShowRowHeaders. Its setter calls base.SetSource explicitly
        /// rather than any SetSource this class might declare.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowRowHeaders))]
		public MarkupExtension ShowRowHeaders_Source { get { return GetSource_(PivotGridControl.ShowRowHeadersProperty); } set { base.SetSource(PivotGridControl.ShowRowHeadersProperty, value); } }

        /// <summary>
        /// Bool wrapper for ShowRowTotalsProperty, grouped under View Options like the other row
        /// display switches above.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowRowTotals))]
		public bool ShowRowTotals { get { return GetValue<bool>(PivotGridControl.ShowRowTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowRowTotalsProperty, value); } }
        /// <summary>
        /// Source twin of ShowRowTotals, addressing the same ShowRowTotalsProperty identifier.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowRowTotals))]
		public MarkupExtension ShowRowTotals_Source { get { return GetSource_(PivotGridControl.ShowRowTotalsProperty); } set { base.SetSource(PivotGridControl.ShowRowTotalsProperty, value); } }

        /// <summary>
        /// Bool wrapper for ShowTotalsForSingleValuesProperty. It is the last of the View Options
        /// switches before the behaviour and naming settings.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowTotalsForSingleValues))]
		public bool ShowTotalsForSingleValues { get { return GetValue<bool>(PivotGridControl.ShowTotalsForSingleValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowTotalsForSingleValuesProperty, value); } }
        /// <summary>
        /// Markup extension counterpart of ShowTotalsForSingleValues. Reads and writes both use
        /// ShowTotalsForSingleValuesProperty.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ShowTotalsForSingleValues))]
		public MarkupExtension ShowTotalsForSingleValues_Source { get { return GetSource_(PivotGridControl.ShowTotalsForSingleValuesProperty); } set { base.SetSource(PivotGridControl.ShowTotalsForSingleValuesProperty, value); } }

		/// <summary>
		/// Typed view of SortBySummaryDefaultOrderProperty. Unlike the same-named pairs, this
		/// property's type is FieldSortBySummaryOrder, so the generic argument to GetValue differs
		/// from the member name.
		/// </summary>
		[Category("Behavior Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.SortBySummaryDefaultOrder))]
		public FieldSortBySummaryOrder SortBySummaryDefaultOrder { get { return GetValue<FieldSortBySummaryOrder>(PivotGridControl.SortBySummaryDefaultOrderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.SortBySummaryDefaultOrderProperty, value); } }
		/// <summary>
		/// MarkupExtension form of SortBySummaryDefaultOrder under Behavior Options. Its attributes
		/// use tab indentation while its neighbours use spaces, which has no effect on behaviour.
		/// </summary>
		[Category("Behavior Options")]
		[DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.SortBySummaryDefaultOrder))]
		public MarkupExtension SortBySummaryDefaultOrder_Source { get { return GetSource_(PivotGridControl.SortBySummaryDefaultOrderProperty); } set { base.SetSource(PivotGridControl.SortBySummaryDefaultOrderProperty, value); } }

        /// <summary>
        /// Typed view of SummaryDataSourceFieldNamingProperty. The member name and its type name
        /// coincide, and C# resolves the generic argument to the type.
        /// </summary>
        [Category("DataField Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.SummaryDataSourceFieldNaming))]
		public SummaryDataSourceFieldNaming SummaryDataSourceFieldNaming { get { return GetValue<SummaryDataSourceFieldNaming>(PivotGridControl.SummaryDataSourceFieldNamingProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.SummaryDataSourceFieldNamingProperty, value); } }
        /// <summary>
        /// Source twin of SummaryDataSourceFieldNaming. It is the only pair in the DataField
        /// Options category.
        /// </summary>
        [Category("DataField Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.SummaryDataSourceFieldNaming))]
		public MarkupExtension SummaryDataSourceFieldNaming_Source { get { return GetSource_(PivotGridControl.SummaryDataSourceFieldNamingProperty); } set { base.SetSource(PivotGridControl.SummaryDataSourceFieldNamingProperty, value); } }

        /// <summary>
        /// Bool wrapper for UseAsyncModeProperty under Behavior Options. The setter only forwards
        /// the value to SetValue and triggers nothing in this class.
        /// </summary>
        [Category("Behavior Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.UseAsyncMode))]
		public bool UseAsyncMode { get { return GetValue<bool>(PivotGridControl.UseAsyncModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.UseAsyncModeProperty, value); } }
        /// <summary>
        /// MarkupExtension entry for UseAsyncModeProperty. A binding placed here targets the same
        /// identifier as the bool member above.
        /// </summary>
        [Category("Behavior Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.UseAsyncMode))]
		public MarkupExtension UseAsyncMode_Source { get { return GetSource_(PivotGridControl.UseAsyncModeProperty); } set { base.SetSource(PivotGridControl.UseAsyncModeProperty, value); } }

        /// <summary>
        /// Typed view of UseLightweightTemplatesProperty. The member and its type share the name
        /// UseLightweightTemplates, resolved the same way as ShowPrefilterPanelMode.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.UseLightweightTemplates))]
		public UseLightweightTemplates UseLightweightTemplates { get { return GetValue<UseLightweightTemplates>(PivotGridControl.UseLightweightTemplatesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.UseLightweightTemplatesProperty, value); } }
        /// <summary>
        /// Source twin of UseLightweightTemplates under View Options.
        /// </summary>
        [Category("View Options")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.UseLightweightTemplates))]
		public MarkupExtension UseLightweightTemplates_Source { get { return GetSource_(PivotGridControl.UseLightweightTemplatesProperty); } set { base.SetSource(PivotGridControl.UseLightweightTemplatesProperty, value); } }

        /// <summary>
        /// First of eight brush pairs that together cover value cells along two axes: plain or
        /// total, and unselected or selected, with a background and a foreground for each
        /// combination. This one is the plain, unselected background. A null brush is passed to
        /// SetValue unchanged because the setter adds no check.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueBackground))]
		public System.Windows.Media.Brush ValueBackground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.ValueBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueBackgroundProperty, value); } }
        /// <summary>
        /// MarkupExtension form of ValueBackground, which lets the brush come from a resource or a
        /// binding rather than a literal Brush.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueBackground))]
		public MarkupExtension ValueBackground_Source { get { return GetSource_(PivotGridControl.ValueBackgroundProperty); } set { base.SetSource(PivotGridControl.ValueBackgroundProperty, value); } }

        /// <summary>
        /// Foreground brush for the plain, unselected combination, stored under
        /// ValueForegroundProperty.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueForeground))]
		public System.Windows.Media.Brush ValueForeground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.ValueForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueForegroundProperty, value); } }
        /// <summary>
        /// Source twin of ValueForeground.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueForeground))]
		public MarkupExtension ValueForeground_Source { get { return GetSource_(PivotGridControl.ValueForegroundProperty); } set { base.SetSource(PivotGridControl.ValueForegroundProperty, value); } }

        /// <summary>
        /// Background brush for the plain, selected combination. Unlike ValueBackground, it sits
        /// under ValueSelectedBackgroundProperty.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueSelectedBackground))]
		public System.Windows.Media.Brush ValueSelectedBackground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.ValueSelectedBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueSelectedBackgroundProperty, value); } }
        /// <summary>
        /// Source twin of ValueSelectedBackground.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueSelectedBackground))]
		public MarkupExtension ValueSelectedBackground_Source { get { return GetSource_(PivotGridControl.ValueSelectedBackgroundProperty); } set { base.SetSource(PivotGridControl.ValueSelectedBackgroundProperty, value); } }

        /// <summary>
        /// Foreground brush for the plain, selected combination.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueSelectedForeground))]
		public System.Windows.Media.Brush ValueSelectedForeground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.ValueSelectedForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueSelectedForegroundProperty, value); } }
        /// <summary>
        /// Source twin of ValueSelectedForeground.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueSelectedForeground))]
		public MarkupExtension ValueSelectedForeground_Source { get { return GetSource_(PivotGridControl.ValueSelectedForegroundProperty); } set { base.SetSource(PivotGridControl.ValueSelectedForegroundProperty, value); } }

        /// <summary>
        /// Background brush for the total, unselected combination, under
        /// ValueTotalBackgroundProperty.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueTotalBackground))]
		public System.Windows.Media.Brush ValueTotalBackground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.ValueTotalBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueTotalBackgroundProperty, value); } }
        /// <summary>
        /// Source twin of ValueTotalBackground.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueTotalBackground))]
		public MarkupExtension ValueTotalBackground_Source { get { return GetSource_(PivotGridControl.ValueTotalBackgroundProperty); } set { base.SetSource(PivotGridControl.ValueTotalBackgroundProperty, value); } }

        /// <summary>
        /// Foreground brush for the total, unselected combination.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueTotalForeground))]
		public System.Windows.Media.Brush ValueTotalForeground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.ValueTotalForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueTotalForegroundProperty, value); } }
        /// <summary>
        /// Source twin of ValueTotalForeground.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueTotalForeground))]
		public MarkupExtension ValueTotalForeground_Source { get { return GetSource_(PivotGridControl.ValueTotalForegroundProperty); } set { base.SetSource(PivotGridControl.ValueTotalForegroundProperty, value); } }

        /// <summary>
        /// Background brush for the total, selected combination, which is the last background of
        /// the eight.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueTotalSelectedBackground))]
		public System.Windows.Media.Brush ValueTotalSelectedBackground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.ValueTotalSelectedBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueTotalSelectedBackgroundProperty, value); } }
        /// <summary>
        /// Source twin of ValueTotalSelectedBackground.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueTotalSelectedBackground))]
		public MarkupExtension ValueTotalSelectedBackground_Source { get { return GetSource_(PivotGridControl.ValueTotalSelectedBackgroundProperty); } set { base.SetSource(PivotGridControl.ValueTotalSelectedBackgroundProperty, value); } }

        /// <summary>
        /// Foreground brush for the total, selected combination, which completes the brush set.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueTotalSelectedForeground))]
		public System.Windows.Media.Brush ValueTotalSelectedForeground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.ValueTotalSelectedForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueTotalSelectedForegroundProperty, value); } }
        /// <summary>
        /// Source twin of ValueTotalSelectedForeground.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.ValueTotalSelectedForeground))]
		public MarkupExtension ValueTotalSelectedForeground_Source { get { return GetSource_(PivotGridControl.ValueTotalSelectedForegroundProperty); } set { base.SetSource(PivotGridControl.ValueTotalSelectedForegroundProperty, value); } }

        /// <summary>
        /// Double wrapper for FieldHeaderDragIndicatorSizeProperty. It carries no Category
        /// attribute, so designers that group by CategoryAttribute do not place it in any named
        /// group. This setter passes any double, including a negative value or NaN, straight to
        /// SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldHeaderDragIndicatorSize))]
		public double FieldHeaderDragIndicatorSize { get { return GetValue<double>(PivotGridControl.FieldHeaderDragIndicatorSizeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderDragIndicatorSizeProperty, value); } }
        /// <summary>
        /// MarkupExtension form of FieldHeaderDragIndicatorSize, likewise without a Category
        /// attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldHeaderDragIndicatorSize))]
        public MarkupExtension FieldHeaderDragIndicatorSize_Source { get { return GetSource_(PivotGridControl.FieldHeaderDragIndicatorSizeProperty); } set { base.SetSource(PivotGridControl.FieldHeaderDragIndicatorSizeProperty, value); } }

        /// <summary>
        /// Typed view of PivotGridProperty whose value type is PivotGridControl itself, read
        /// through GetValue with the same owner type as every other getter here.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.PivotGrid))]
		public PivotGridControl PivotGrid { get { return GetValue<PivotGridControl>(PivotGridControl.PivotGridProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PivotGridProperty, value); } }
        /// <summary>
        /// Source twin of PivotGrid. A binding assigned here targets PivotGridProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.PivotGrid))]
        public MarkupExtension PivotGrid_Source { get { return GetSource_(PivotGridControl.PivotGridProperty); } set { base.SetSource(PivotGridControl.PivotGridProperty, value); } }

        /// <summary>
        /// Subscribing or unsubscribing passes the delegate straight to AddHandler or RemoveHandler
        /// with AsyncOperationCompletedEvent. This class keeps no handler list of its own.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.AsyncOperationCompleted))] public event RoutedEventHandler AsyncOperationCompleted { add { AddHandler(PivotGridControl.AsyncOperationCompletedEvent, value); } remove { RemoveHandler(PivotGridControl.AsyncOperationCompletedEvent, value); } }
        /// <summary>
        /// Forwards handlers for AsyncOperationStartingEvent. It uses the plain RoutedEventHandler
        /// delegate, the same as AsyncOperationCompleted.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.AsyncOperationStarting))] public event RoutedEventHandler AsyncOperationStarting { add { AddHandler(PivotGridControl.AsyncOperationStartingEvent, value); } remove { RemoveHandler(PivotGridControl.AsyncOperationStartingEvent, value); } }
        /// <summary>
        /// Forwards PivotLayoutAllowEventHandler delegates for BeforeLoadLayoutEvent, so handlers
        /// must match that delegate type rather than RoutedEventHandler.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.BeforeLoadLayout))] public event PivotLayoutAllowEventHandler BeforeLoadLayout { add { AddHandler(PivotGridControl.BeforeLoadLayoutEvent, value); } remove { RemoveHandler(PivotGridControl.BeforeLoadLayoutEvent, value); } }
        /// <summary>
        /// Forwards handlers for BeginRefreshEvent, which pairs by name with EndRefresh further
        /// down.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.BeginRefresh))] public event RoutedEventHandler BeginRefresh { add { AddHandler(PivotGridControl.BeginRefreshEvent, value); } remove { RemoveHandler(PivotGridControl.BeginRefreshEvent, value); } }
        /// <summary>
        /// Forwards PivotBrushChangedEventHandler delegates for BrushChangedEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.BrushChanged))] public event PivotBrushChangedEventHandler BrushChanged { add { AddHandler(PivotGridControl.BrushChangedEvent, value); } remove { RemoveHandler(PivotGridControl.BrushChangedEvent, value); } }
        /// <summary>
        /// Forwards PivotCellEventHandler delegates for CellClickEvent. It shares that delegate
        /// type with CellDoubleClick, so one handler method can serve both.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CellClick))] public event PivotCellEventHandler CellClick { add { AddHandler(PivotGridControl.CellClickEvent, value); } remove { RemoveHandler(PivotGridControl.CellClickEvent, value); } }
        /// <summary>
        /// Forwards PivotCellEventHandler delegates for CellDoubleClickEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CellDoubleClick))] public event PivotCellEventHandler CellDoubleClick { add { AddHandler(PivotGridControl.CellDoubleClickEvent, value); } remove { RemoveHandler(PivotGridControl.CellDoubleClickEvent, value); } }
        /// <summary>
        /// Forwards plain RoutedEventHandler delegates for CellSelectionChangedEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CellSelectionChanged))] public event RoutedEventHandler CellSelectionChanged { add { AddHandler(PivotGridControl.CellSelectionChangedEvent, value); } remove { RemoveHandler(PivotGridControl.CellSelectionChangedEvent, value); } }
        /// <summary>
        /// Forwards PivotCustomCellAppearanceEventHandler delegates for CustomCellAppearanceEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CustomCellAppearance))] public event PivotCustomCellAppearanceEventHandler CustomCellAppearance { add { AddHandler(PivotGridControl.CustomCellAppearanceEvent, value); } remove { RemoveHandler(PivotGridControl.CustomCellAppearanceEvent, value); } }
        /// <summary>
        /// Forwards PivotCellDisplayTextEventHandler delegates for CustomCellDisplayTextEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CustomCellDisplayText))] public event PivotCellDisplayTextEventHandler CustomCellDisplayText { add { AddHandler(PivotGridControl.CustomCellDisplayTextEvent, value); } remove { RemoveHandler(PivotGridControl.CustomCellDisplayTextEvent, value); } }
        /// <summary>
        /// Forwards PivotCellValueEventHandler delegates for CustomCellValueEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CustomCellValue))] public event PivotCellValueEventHandler CustomCellValue { add { AddHandler(PivotGridControl.CustomCellValueEvent, value); } remove { RemoveHandler(PivotGridControl.CustomCellValueEvent, value); } }
        /// <summary>
        /// Forwards PivotCustomFieldValueCellsEventHandler delegates for
        /// CustomFieldValueCellsEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CustomFieldValueCells))] public event PivotCustomFieldValueCellsEventHandler CustomFieldValueCells { add { AddHandler(PivotGridControl.CustomFieldValueCellsEvent, value); } remove { RemoveHandler(PivotGridControl.CustomFieldValueCellsEvent, value); } }
        /// <summary>
        /// Forwards PivotCustomFilterPopupItemsEventHandler delegates for
        /// CustomFilterPopupItemsEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CustomFilterPopupItems))] public event PivotCustomFilterPopupItemsEventHandler CustomFilterPopupItems { add { AddHandler(PivotGridControl.CustomFilterPopupItemsEvent, value); } remove { RemoveHandler(PivotGridControl.CustomFilterPopupItemsEvent, value); } }
        /// <summary>
        /// Forwards CustomPrefilterDisplayTextEventHandler delegates for
        /// CustomPrefilterDisplayTextEvent. It is the only handler type here without the Pivot
        /// prefix.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CustomPrefilterDisplayText))] public event CustomPrefilterDisplayTextEventHandler CustomPrefilterDisplayText { add { AddHandler(PivotGridControl.CustomPrefilterDisplayTextEvent, value); } remove { RemoveHandler(PivotGridControl.CustomPrefilterDisplayTextEvent, value); } }
        /// <summary>
        /// Forwards PivotCustomValueAppearanceEventHandler delegates for
        /// CustomValueAppearanceEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.CustomValueAppearance))] public event PivotCustomValueAppearanceEventHandler CustomValueAppearance { add { AddHandler(PivotGridControl.CustomValueAppearanceEvent, value); } remove { RemoveHandler(PivotGridControl.CustomValueAppearanceEvent, value); } }
        /// <summary>
        /// Forwards plain RoutedEventHandler delegates for DataSourceChangedEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.DataSourceChanged))] public event RoutedEventHandler DataSourceChanged { add { AddHandler(PivotGridControl.DataSourceChangedEvent, value); } remove { RemoveHandler(PivotGridControl.DataSourceChangedEvent, value); } }
        /// <summary>
        /// Forwards handlers for EndRefreshEvent. It uses the same RoutedEventHandler type as
        /// BeginRefresh.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.EndRefresh))] public event RoutedEventHandler EndRefresh { add { AddHandler(PivotGridControl.EndRefreshEvent, value); } remove { RemoveHandler(PivotGridControl.EndRefreshEvent, value); } }
        /// <summary>
        /// Forwards PivotFieldEventHandler delegates for FieldAreaChangedEvent. Its Changing
        /// counterpart below uses a different delegate type, so one handler cannot serve both.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldAreaChanged))] public event PivotFieldEventHandler FieldAreaChanged { add { AddHandler(PivotGridControl.FieldAreaChangedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldAreaChangedEvent, value); } }
        /// <summary>
        /// Forwards PivotFieldAreaChangingEventHandler delegates for FieldAreaChangingEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldAreaChanging))] public event PivotFieldAreaChangingEventHandler FieldAreaChanging { add { AddHandler(PivotGridControl.FieldAreaChangingEvent, value); } remove { RemoveHandler(PivotGridControl.FieldAreaChangingEvent, value); } }
        /// <summary>
        /// Forwards PivotFieldEventHandler delegates for FieldAreaIndexChangedEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldAreaIndexChanged))] public event PivotFieldEventHandler FieldAreaIndexChanged { add { AddHandler(PivotGridControl.FieldAreaIndexChangedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldAreaIndexChangedEvent, value); } }
        /// <summary>
        /// Forwards PivotFieldEventHandler delegates for FieldExpandedInGroupChangedEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldExpandedInGroupChanged))] public event PivotFieldEventHandler FieldExpandedInGroupChanged { add { AddHandler(PivotGridControl.FieldExpandedInGroupChangedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldExpandedInGroupChangedEvent, value); } }
        /// <summary>
        /// Forwards PivotFieldEventHandler delegates for FieldFilterChangedEvent, which pairs by
        /// name with FieldFilterChanging.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldFilterChanged))] public event PivotFieldEventHandler FieldFilterChanged { add { AddHandler(PivotGridControl.FieldFilterChangedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldFilterChangedEvent, value); } }
        /// <summary>
        /// Forwards PivotFieldFilterChangingEventHandler delegates for FieldFilterChangingEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldFilterChanging))] public event PivotFieldFilterChangingEventHandler FieldFilterChanging { add { AddHandler(PivotGridControl.FieldFilterChangingEvent, value); } remove { RemoveHandler(PivotGridControl.FieldFilterChangingEvent, value); } }
        /// <summary>
        /// Forwards PivotFieldPropertyChangedEventHandler delegates for FieldPropertyChangedEvent.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldPropertyChanged))] public event PivotFieldPropertyChangedEventHandler FieldPropertyChanged { add { AddHandler(PivotGridControl.FieldPropertyChangedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldPropertyChangedEvent, value); } }
        /// <summary>
        /// Forwards PivotFieldEventHandler delegates for FieldSizeChangedEvent. It is the last
        /// event accessor in this part of the class.
        /// </summary>
        [Category("Events")]
        [DXTypedStyleDescription(typeof(PivotGridControl), nameof(PivotGridControl.FieldSizeChanged))] public event PivotFieldEventHandler FieldSizeChanged { add { AddHandler(PivotGridControl.FieldSizeChangedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldSizeChangedEvent, value); } }
    }
}
