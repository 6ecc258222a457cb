/*
 * Exposes the dependency properties of PivotGridControl as ordinary typed CLR properties on a
 * ControlTriggerExtension subclass, so they can be read and assigned with compile-time types
 * instead of through DependencyProperty objects. Every member has the same shape: the getter calls
 * the inherited GetValue<T> with the matching PivotGridControl field whose name ends in Property,
 * plus typeof(PivotGridControl), and the setter passes that same field and the new value to the
 * inherited SetValue. The class declares no fields of its own, so any storage lives in the base
 * class. No wrapper reads or writes any dependency property but its own, so no call order among
 * them is required here. The Category, Browsable and EditorBrowsable attributes only shape how
 * designer property grids and code completion list the members.
 */
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.PivotGrid.Printing;
using DevExpress.Xpf.Printing;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows;
using System;
using System.ComponentModel;
using System.Collections.Generic;
using System.Windows.Media;
using System.Windows.Controls;
using DevExpress.Xpf.Core.ConditionalFormatting;

namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    /// <summary>
    /// Inherits GetValue&lt;T&gt; and SetValue from ControlTriggerExtension and adds nothing but
    /// wrappers. To add one, repeat the pattern with a new PivotGridControl dependency property
    /// field and keep the generic argument equal to the declared property type. The getter returns
    /// GetValue's result directly, so a mismatched type fails to compile unless an implicit
    /// conversion exists. The getter also names the owner type while the setter passes only the
    /// field and value; keep that split when copying the pattern.
    /// </summary>
    public class PivotGridControlTriggerExtension : ControlTriggerExtension {
        /// <summary>
        /// Boolean wrapper for AllowConditionalFormattingManagerProperty. It shares the Conditional
        /// Formatting category with the menu flag below, so property grids list the two together.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowConditionalFormattingManager")]
        [Category("Conditional Formatting")]
        public bool AllowConditionalFormattingManager { get { return GetValue<bool>(PivotGridControl.AllowConditionalFormattingManagerProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowConditionalFormattingManagerProperty, value); } }
        /// <summary>
        /// Boolean wrapper for AllowConditionalFormattingMenuProperty. It is independent of the
        /// manager flag above, because neither accessor reads or writes the other's dependency
        /// property.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowConditionalFormattingMenu")]
        [Category("Conditional Formatting")]
        public bool AllowConditionalFormattingMenu { get { return GetValue<bool>(PivotGridControl.AllowConditionalFormattingMenuProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowConditionalFormattingMenuProperty, value); } }
        /// <summary>
        /// Forwards to AllowCrossGroupVariationProperty. It is filed under Data Options rather than
        /// Customization Options, unlike most of the Allow flags around it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowCrossGroupVariation")]
        [Category("Data Options")]
        public bool AllowCrossGroupVariation { get { return GetValue<bool>(PivotGridControl.AllowCrossGroupVariationProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowCrossGroupVariationProperty, value); } }
        /// <summary>
        /// First of a run of Customization Options booleans. Each getter names
        /// typeof(PivotGridControl) as the owner, while the setter passes only the property field
        /// and the value.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowCustomizationForm")]
        [Category("Customization Options")]
        public bool AllowCustomizationForm { get { return GetValue<bool>(PivotGridControl.AllowCustomizationFormProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowCustomizationFormProperty, value); } }
        /// <summary>
        /// Boolean for AllowDragProperty. It is distinct from AllowDragInCustomizationForm below,
        /// and each of the two is backed by its own dependency property field.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowDrag")]
        [Category("Customization Options")]
        public bool AllowDrag { get { return GetValue<bool>(PivotGridControl.AllowDragProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowDragProperty, value); } }
        /// <summary>
        /// Boolean for AllowDragInCustomizationFormProperty. Setting it leaves AllowDrag as it was,
        /// because this setter writes only its own field.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowDragInCustomizationForm")]
        [Category("Customization Options")]
        public bool AllowDragInCustomizationForm { get { return GetValue<bool>(PivotGridControl.AllowDragInCustomizationFormProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowDragInCustomizationFormProperty, value); } }
        /// <summary>
        /// Boolean for AllowExpandProperty. The double-click variant below is a separate property,
        /// so changing both behaviours takes two assignments.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowExpand")]
        [Category("Customization Options")]
        public bool AllowExpand { get { return GetValue<bool>(PivotGridControl.AllowExpandProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowExpandProperty, value); } }
        /// <summary>
        /// Boolean for AllowExpandOnDoubleClickProperty, kept apart from AllowExpand within the
        /// same Customization Options group.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowExpandOnDoubleClick")]
        [Category("Customization Options")]
        public bool AllowExpandOnDoubleClick { get { return GetValue<bool>(PivotGridControl.AllowExpandOnDoubleClickProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowExpandOnDoubleClickProperty, value); } }
        /// <summary>
        /// Boolean for AllowFilterProperty. AllowFilterInFieldList and AllowPrefilter are separate
        /// wrappers with their own backing fields, and this setter changes neither.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowFilter")]
        [Category("Customization Options")]
        public bool AllowFilter { get { return GetValue<bool>(PivotGridControl.AllowFilterProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowFilterProperty, value); } }
        /// <summary>
        /// Boolean for AllowFilterInFieldListProperty. It is one of the field-list-scoped flags,
        /// alongside AllowSortInFieldList further down.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowFilterInFieldList")]
        [Category("Customization Options")]
        public bool AllowFilterInFieldList { get { return GetValue<bool>(PivotGridControl.AllowFilterInFieldListProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowFilterInFieldListProperty, value); } }
        /// <summary>
        /// Unlike its bool neighbours, this property has the enum type AllowHideFieldsType, so it
        /// takes a named member rather than true or false. An integer cast to the enum also
        /// compiles, and this setter forwards it without inspecting it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowHideFields")]
        [Category("Customization Options")]
        public AllowHideFieldsType AllowHideFields { get { return GetValue<AllowHideFieldsType>(PivotGridControl.AllowHideFieldsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowHideFieldsProperty, value); } }
        /// <summary>
        /// Boolean for AllowMRUFilterListProperty, under Behavior Options. MRUFilterListCount
        /// further down is the int-valued member of the same category with a similar name.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowMRUFilterList")]
        [Category("Behavior Options")]
        public bool AllowMRUFilterList { get { return GetValue<bool>(PivotGridControl.AllowMRUFilterListProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowMRUFilterListProperty, value); } }
        /// <summary>
        /// Boolean for AllowPrefilterProperty. IsPrefilterEnabled, IsPrefilterVisible,
        /// CanEnablePrefilter and ShowPrefilterPanel are separate wrappers, and this setter does
        /// not touch them.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowPrefilter")]
        [Category("Customization Options")]
        public bool AllowPrefilter { get { return GetValue<bool>(PivotGridControl.AllowPrefilterProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowPrefilterProperty, value); } }
        /// <summary>
        /// Boolean for AllowResizingProperty under Customization Options.
        /// ResizingIndicatorTemplate, further down, is a separate ControlTemplate wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowResizing")]
        [Category("Customization Options")]
        public bool AllowResizing { get { return GetValue<bool>(PivotGridControl.AllowResizingProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowResizingProperty, value); } }
        /// <summary>
        /// Boolean for AllowSortProperty. The summary-based and field-list variants that follow
        /// each map to their own dependency property, so they are set one by one.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowSort")]
        [Category("Customization Options")]
        public bool AllowSort { get { return GetValue<bool>(PivotGridControl.AllowSortProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowSortProperty, value); } }
        /// <summary>
        /// Boolean for AllowSortBySummaryProperty. SortBySummaryDefaultOrder, under Behavior
        /// Options, is the enum-typed wrapper with the related name.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowSortBySummary")]
        [Category("Customization Options")]
        public bool AllowSortBySummary { get { return GetValue<bool>(PivotGridControl.AllowSortBySummaryProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowSortBySummaryProperty, value); } }
        /// <summary>
        /// Boolean for AllowSortInFieldListProperty, which closes the run of Allow flags in
        /// Customization Options.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AllowSortInFieldList")]
        [Category("Customization Options")]
        public bool AllowSortInFieldList { get { return GetValue<bool>(PivotGridControl.AllowSortInFieldListProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AllowSortInFieldListProperty, value); } }
        /// <summary>
        /// Nullable&lt;bool&gt; has three states (true, false and null), so unlike the plain bool
        /// wrappers this one can carry null through both GetValue and SetValue. Code that reads it
        /// must check HasValue, because reading .Value on a null instance throws
        /// InvalidOperationException.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "AutoExpandGroups")]
        [Category("Data Options")]
        public Nullable<bool> AutoExpandGroups { get { return GetValue<Nullable<bool>>(PivotGridControl.AutoExpandGroupsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.AutoExpandGroupsProperty, value); } }
        /// <summary>
        /// Enum-typed wrapper for BestFitAreaProperty. The three BestFit Options members (area, max
        /// row count and mode) are grouped only through their shared Category attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "BestFitArea")]
        [Category("BestFit Options")]
        public FieldBestFitArea BestFitArea { get { return GetValue<FieldBestFitArea>(PivotGridControl.BestFitAreaProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.BestFitAreaProperty, value); } }
        /// <summary>
        /// Plain int, so any value from int.MinValue to int.MaxValue compiles, including zero and
        /// negatives. This wrapper forwards the value to SetValue exactly as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "BestFitMaxRowCount")]
        [Category("BestFit Options")]
        public int BestFitMaxRowCount { get { return GetValue<int>(PivotGridControl.BestFitMaxRowCountProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.BestFitMaxRowCountProperty, value); } }
        /// <summary>
        /// The fully qualified DevExpress.Xpf.Core.BestFitMode names exactly one type, whatever the
        /// using directives import. The generic argument repeats the same qualified name, so the
        /// getter and the property type agree.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "BestFitMode")]
        [Category("BestFit Options")]
        public DevExpress.Xpf.Core.BestFitMode BestFitMode { get { return GetValue<DevExpress.Xpf.Core.BestFitMode>(PivotGridControl.BestFitModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.BestFitModeProperty, value); } }
        /// <summary>
        /// Brush wrapper for CellBackgroundProperty. Brush is a reference type, so null is an
        /// assignable value here and reaches SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CellBackground")]
        [Category("Brushes")]
        public Brush CellBackground { get { return GetValue<Brush>(PivotGridControl.CellBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CellBackgroundProperty, value); } }
        /// <summary>
        /// Brush for CellForegroundProperty, paired with CellBackground. The Selected and Total
        /// variants below keep the same background/foreground pairing.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CellForeground")]
        [Category("Brushes")]
        public Brush CellForeground { get { return GetValue<Brush>(PivotGridControl.CellForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CellForegroundProperty, value); } }
        /// <summary>
        /// Brush for CellSelectedBackgroundProperty, the first half of the selected-state pair
        /// under Brushes.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CellSelectedBackground")]
        [Category("Brushes")]
        public Brush CellSelectedBackground { get { return GetValue<Brush>(PivotGridControl.CellSelectedBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CellSelectedBackgroundProperty, value); } }
        /// <summary>
        /// Brush for CellSelectedForegroundProperty, which pairs with CellSelectedBackground just
        /// above; the two are stored separately.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CellSelectedForeground")]
        [Category("Brushes")]
        public Brush CellSelectedForeground { get { return GetValue<Brush>(PivotGridControl.CellSelectedForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CellSelectedForegroundProperty, value); } }
        /// <summary>
        /// Typed as System.Windows.Style with the name written out in full, while later Style
        /// wrappers such as ErrorPanelStyle use the short name through the using directives.
        /// CellStyle is filed under Templates, not Brushes.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CellStyle")]
        [Category("Templates")]
        public System.Windows.Style CellStyle { get { return GetValue<System.Windows.Style>(PivotGridControl.CellStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CellStyleProperty, value); } }
        /// <summary>
        /// Brush for CellTotalBackgroundProperty. The total-cell brushes come as a
        /// background/foreground pair and, below, as a selected background/foreground pair.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalBackground")]
        [Category("Brushes")]
        public Brush CellTotalBackground { get { return GetValue<Brush>(PivotGridControl.CellTotalBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CellTotalBackgroundProperty, value); } }
        /// <summary>
        /// Brush for CellTotalForegroundProperty, the foreground half of the CellTotal pair.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalForeground")]
        [Category("Brushes")]
        public Brush CellTotalForeground { get { return GetValue<Brush>(PivotGridControl.CellTotalForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CellTotalForegroundProperty, value); } }
        /// <summary>
        /// Brush for CellTotalSelectedBackgroundProperty. Its name combines the Total and Selected
        /// variants of the cell brushes.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalSelectedBackground")]
        [Category("Brushes")]
        public Brush CellTotalSelectedBackground { get { return GetValue<Brush>(PivotGridControl.CellTotalSelectedBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CellTotalSelectedBackgroundProperty, value); } }
        /// <summary>
        /// Brush for CellTotalSelectedForegroundProperty. It completes four pairs (Cell,
        /// CellSelected, CellTotal and CellTotalSelected), eight cell brushes in all.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CellTotalSelectedForeground")]
        [Category("Brushes")]
        public Brush CellTotalSelectedForeground { get { return GetValue<Brush>(PivotGridControl.CellTotalSelectedForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CellTotalSelectedForegroundProperty, value); } }
        /// <summary>
        /// First of the ChartDataSource Options wrappers: a bool forwarded to
        /// ChartAutoTransposeProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartAutoTranspose")]
        [Category("ChartDataSource Options")]
        public bool ChartAutoTranspose { get { return GetValue<bool>(PivotGridControl.ChartAutoTransposeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartAutoTransposeProperty, value); } }
        /// <summary>
        /// Enum PivotChartDataProvideMode. Like the other enum wrappers here, it accepts any value
        /// of the underlying integer type through a cast, and the setter does not inspect it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartDataProvideMode")]
        [Category("ChartDataSource Options")]
        public PivotChartDataProvideMode ChartDataProvideMode { get { return GetValue<PivotChartDataProvideMode>(PivotGridControl.ChartDataProvideModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartDataProvideModeProperty, value); } }
        /// <summary>
        /// Enum PivotChartDataProvidePriority. It is separate from the mode above, so the two are
        /// set independently.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartDataProvidePriority")]
        [Category("ChartDataSource Options")]
        public PivotChartDataProvidePriority ChartDataProvidePriority { get { return GetValue<PivotChartDataProvidePriority>(PivotGridControl.ChartDataProvidePriorityProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartDataProvidePriorityProperty, value); } }
        /// <summary>
        /// Enum PivotChartFieldValuesProvideMode for ChartFieldValuesProvideModeProperty, in the
        /// same chart group as the two modes above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartFieldValuesProvideMode")]
        [Category("ChartDataSource Options")]
        public PivotChartFieldValuesProvideMode ChartFieldValuesProvideMode { get { return GetValue<PivotChartFieldValuesProvideMode>(PivotGridControl.ChartFieldValuesProvideModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartFieldValuesProvideModeProperty, value); } }
        /// <summary>
        /// An int that this wrapper does not clamp. Values such as 0 or -1 are passed to SetValue
        /// as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartMaxPointCountInSeries")]
        [Category("ChartDataSource Options")]
        public int ChartMaxPointCountInSeries { get { return GetValue<int>(PivotGridControl.ChartMaxPointCountInSeriesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartMaxPointCountInSeriesProperty, value); } }
        /// <summary>
        /// The int counterpart to ChartMaxPointCountInSeries. The two limits are stored in separate
        /// dependency properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartMaxSeriesCount")]
        [Category("ChartDataSource Options")]
        public int ChartMaxSeriesCount { get { return GetValue<int>(PivotGridControl.ChartMaxSeriesCountProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartMaxSeriesCountProperty, value); } }
        /// <summary>
        /// Holds a System.Type such as typeof(double), not a value of that type. Browsable(false)
        /// keeps it out of design-time property grids, while code and bindings can still use it.
        /// The Category attribute stays even though the grid does not show the member.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideCellValuesAsType")]
        [Category("ChartDataSource Options")]
        public Type ChartProvideCellValuesAsType { get { return GetValue<Type>(PivotGridControl.ChartProvideCellValuesAsTypeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideCellValuesAsTypeProperty, value); } }
        /// <summary>
        /// Bool for ChartProvideColumnCustomTotalsProperty. Column custom, grand and plain totals
        /// each have their own flag, and the row flags further on mirror them.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideColumnCustomTotals")]
        [Category("ChartDataSource Options")]
        public bool ChartProvideColumnCustomTotals { get { return GetValue<bool>(PivotGridControl.ChartProvideColumnCustomTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideColumnCustomTotalsProperty, value); } }
        /// <summary>
        /// Type-valued like ChartProvideCellValuesAsType, and likewise hidden from property grids
        /// by Browsable(false). Its row counterpart is ChartProvideRowFieldValuesAsType.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideColumnFieldValuesAsType")]
        [Category("ChartDataSource Options")]
        public Type ChartProvideColumnFieldValuesAsType { get { return GetValue<Type>(PivotGridControl.ChartProvideColumnFieldValuesAsTypeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideColumnFieldValuesAsTypeProperty, value); } }
        /// <summary>
        /// Bool for ChartProvideColumnGrandTotalsProperty. It is independent of
        /// ChartProvideColumnTotals, so enabling one leaves the other as it was.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideColumnGrandTotals")]
        [Category("ChartDataSource Options")]
        public bool ChartProvideColumnGrandTotals { get { return GetValue<bool>(PivotGridControl.ChartProvideColumnGrandTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideColumnGrandTotalsProperty, value); } }
        /// <summary>
        /// Bool for ChartProvideColumnTotalsProperty, the plain-totals member of the column trio.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideColumnTotals")]
        [Category("ChartDataSource Options")]
        public bool ChartProvideColumnTotals { get { return GetValue<bool>(PivotGridControl.ChartProvideColumnTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideColumnTotalsProperty, value); } }
        /// <summary>
        /// Bool for ChartProvideDataByColumnsProperty. It sits beside ChartAutoTranspose in the
        /// same category but is stored separately.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideDataByColumns")]
        [Category("ChartDataSource Options")]
        public bool ChartProvideDataByColumns { get { return GetValue<bool>(PivotGridControl.ChartProvideDataByColumnsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideDataByColumnsProperty, value); } }
        /// <summary>
        /// Bool for ChartProvideEmptyCellsProperty, in ChartDataSource Options.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideEmptyCells")]
        [Category("ChartDataSource Options")]
        public bool ChartProvideEmptyCells { get { return GetValue<bool>(PivotGridControl.ChartProvideEmptyCellsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideEmptyCellsProperty, value); } }
        /// <summary>
        /// Bool for ChartProvideRowCustomTotalsProperty. The row trio mirrors the column trio
        /// above, field for field.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideRowCustomTotals")]
        [Category("ChartDataSource Options")]
        public bool ChartProvideRowCustomTotals { get { return GetValue<bool>(PivotGridControl.ChartProvideRowCustomTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideRowCustomTotalsProperty, value); } }
        /// <summary>
        /// Type-valued and Browsable(false); the row counterpart of
        /// ChartProvideColumnFieldValuesAsType. The attributes are written in a different order
        /// than on some neighbours, but attribute order has no effect in C#.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideRowFieldValuesAsType")]
        [Category("ChartDataSource Options")]
        public Type ChartProvideRowFieldValuesAsType { get { return GetValue<Type>(PivotGridControl.ChartProvideRowFieldValuesAsTypeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideRowFieldValuesAsTypeProperty, value); } }
        /// <summary>
        /// Bool for ChartProvideRowGrandTotalsProperty, independent of the column grand-totals
        /// flag.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideRowGrandTotals")]
        [Category("ChartDataSource Options")]
        public bool ChartProvideRowGrandTotals { get { return GetValue<bool>(PivotGridControl.ChartProvideRowGrandTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideRowGrandTotalsProperty, value); } }
        /// <summary>
        /// Bool for ChartProvideRowTotalsProperty, which completes the row trio.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartProvideRowTotals")]
        [Category("ChartDataSource Options")]
        public bool ChartProvideRowTotals { get { return GetValue<bool>(PivotGridControl.ChartProvideRowTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartProvideRowTotalsProperty, value); } }
        /// <summary>
        /// Bool for ChartSelectionOnlyProperty. Selection, a System.Drawing.Rectangle wrapper under
        /// Layout, is a separate property that this setter does not touch.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartSelectionOnly")]
        [Category("ChartDataSource Options")]
        public bool ChartSelectionOnly { get { return GetValue<bool>(PivotGridControl.ChartSelectionOnlyProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartSelectionOnlyProperty, value); } }
        /// <summary>
        /// An int forwarded unchanged. This code fixes no unit for it and applies no conversion or
        /// range check.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ChartUpdateDelay")]
        [Category("ChartDataSource Options")]
        public int ChartUpdateDelay { get { return GetValue<int>(PivotGridControl.ChartUpdateDelayProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ChartUpdateDelayProperty, value); } }
        /// <summary>
        /// Enum CopyCollapsedValuesMode under Behavior Options. It is one of the clipboard-related
        /// wrappers, together with CopyToClipboardWithFieldValues.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ClipboardCopyCollapsedValuesMode")]
        [Category("Behavior Options")]
        public CopyCollapsedValuesMode ClipboardCopyCollapsedValuesMode { get { return GetValue<CopyCollapsedValuesMode>(PivotGridControl.ClipboardCopyCollapsedValuesModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ClipboardCopyCollapsedValuesModeProperty, value); } }
        /// <summary>
        /// Enum CopyMultiSelectionMode. Browsable(false) hides it from property grids, but it
        /// remains a public, settable member.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(PivotGridControl), "ClipboardCopyMultiSelectionMode")]
        [Category("Behavior Options")]
        public CopyMultiSelectionMode ClipboardCopyMultiSelectionMode { get { return GetValue<CopyMultiSelectionMode>(PivotGridControl.ClipboardCopyMultiSelectionModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ClipboardCopyMultiSelectionModeProperty, value); } }
        /// <summary>
        /// Uses the short VerticalAlignment name, while RowFieldValuesAlignment writes
        /// System.Windows.VerticalAlignment in full. In both cases the generic argument matches the
        /// type declared on the same line.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ColumnFieldValuesAlignment")]
        [Category("View Options")]
        public VerticalAlignment ColumnFieldValuesAlignment { get { return GetValue<VerticalAlignment>(PivotGridControl.ColumnFieldValuesAlignmentProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ColumnFieldValuesAlignmentProperty, value); } }
        /// <summary>
        /// Enum FieldColumnTotalsLocation. RowTotalsLocation uses a different enum type,
        /// FieldRowTotalsLocation, so a value of one cannot be assigned to the other without a
        /// cast.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ColumnTotalsLocation")]
        [Category("View Options")]
        public FieldColumnTotalsLocation ColumnTotalsLocation { get { return GetValue<FieldColumnTotalsLocation>(PivotGridControl.ColumnTotalsLocationProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ColumnTotalsLocationProperty, value); } }
        /// <summary>
        /// DataTemplate for ConditionalFormattingManagerServiceTemplateProperty.
        /// FormatConditionDialogServiceTemplate, further down, is the other service template in
        /// this category.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ConditionalFormattingManagerServiceTemplate")]
        [Category("Conditional Formatting")]
        public DataTemplate ConditionalFormattingManagerServiceTemplate { get { return GetValue<DataTemplate>(PivotGridControl.ConditionalFormattingManagerServiceTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ConditionalFormattingManagerServiceTemplateProperty, value); } }
        /// <summary>
        /// Bool under Behavior Options, forwarded to CopyToClipboardWithFieldValuesProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CopyToClipboardWithFieldValues")]
        [Category("Behavior Options")]
        public bool CopyToClipboardWithFieldValues { get { return GetValue<bool>(PivotGridControl.CopyToClipboardWithFieldValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CopyToClipboardWithFieldValuesProperty, value); } }
        /// <summary>
        /// The property and its enum type share the name DataFieldArea, which C# permits. Here the
        /// generic argument and the declared type refer to the type.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DataFieldArea")]
        [Category("DataField Options")]
        public DataFieldArea DataFieldArea { get { return GetValue<DataFieldArea>(PivotGridControl.DataFieldAreaProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DataFieldAreaProperty, value); } }
        /// <summary>
        /// An int index forwarded as given. This wrapper does not reject negative values or values
        /// beyond any area's size.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DataFieldAreaIndex")]
        [Category("DataField Options")]
        public int DataFieldAreaIndex { get { return GetValue<int>(PivotGridControl.DataFieldAreaIndexProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DataFieldAreaIndexProperty, value); } }
        /// <summary>
        /// String wrapper. Null and the empty string are distinct values, and both pass through
        /// this setter.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DataFieldCaption")]
        [Category("DataField Options")]
        public string DataFieldCaption { get { return GetValue<string>(PivotGridControl.DataFieldCaptionProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DataFieldCaptionProperty, value); } }
        /// <summary>
        /// A double, so fractional values such as 22.5 are kept. double.NaN and the infinities are
        /// also assignable, and this wrapper forwards them as they are.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DataFieldHeight")]
        [Category("DataField Options")]
        public double DataFieldHeight { get { return GetValue<double>(PivotGridControl.DataFieldHeightProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DataFieldHeightProperty, value); } }
        /// <summary>
        /// Enum UnboundExpressionMode, filed under Data Options even though its name starts with
        /// DataField like the DataField Options members.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DataFieldUnboundExpressionMode")]
        [Category("Data Options")]
        public UnboundExpressionMode DataFieldUnboundExpressionMode { get { return GetValue<UnboundExpressionMode>(PivotGridControl.DataFieldUnboundExpressionModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DataFieldUnboundExpressionModeProperty, value); } }
        /// <summary>
        /// The double counterpart to DataFieldHeight in DataField Options; the two are stored
        /// separately.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DataFieldWidth")]
        [Category("DataField Options")]
        public double DataFieldWidth { get { return GetValue<double>(PivotGridControl.DataFieldWidthProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DataFieldWidthProperty, value); } }
        /// <summary>
        /// Enum DataHeadersDisplayMode, under Layout. ShowDataHeaders and PrintDataHeaders are
        /// separate bool wrappers.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DataHeadersDisplayMode")]
        [Category("Layout")]
        public DataHeadersDisplayMode DataHeadersDisplayMode { get { return GetValue<DataHeadersDisplayMode>(PivotGridControl.DataHeadersDisplayModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DataHeadersDisplayModeProperty, value); } }
        /// <summary>
        /// Enum DataProcessingEngine; another case where the property shares its type's name.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DataProcessingEngine")]
        [Category("Data Options")]
        public DataProcessingEngine DataProcessingEngine { get { return GetValue<DataProcessingEngine>(PivotGridControl.DataProcessingEngineProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DataProcessingEngineProperty, value); } }
        /// <summary>
        /// Typed as object, so any value, including null, compiles. GetValue&lt;object&gt; does no
        /// narrowing, so callers cast the result themselves.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DataSource")]
        [Category("Data")]
        public object DataSource { get { return GetValue<object>(PivotGridControl.DataSourceProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DataSourceProperty, value); } }
        /// <summary>
        /// Bool for DeferredUpdatesProperty, under Customization Options.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DeferredUpdates")]
        [Category("Customization Options")]
        public bool DeferredUpdates { get { return GetValue<bool>(PivotGridControl.DeferredUpdatesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DeferredUpdatesProperty, value); } }
        /// <summary>
        /// Bool under View Options for DrawFocusedCellRectProperty. FocusedCell and
        /// FocusedCellBorderTemplate are separate wrappers.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DrawFocusedCellRect")]
        [Category("View Options")]
        public bool DrawFocusedCellRect { get { return GetValue<bool>(PivotGridControl.DrawFocusedCellRectProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DrawFocusedCellRectProperty, value); } }
        /// <summary>
        /// IEnumerable&lt;string&gt;, so an array, a list or a deferred LINQ query can be assigned.
        /// A deferred query stays deferred, because this setter does not enumerate it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DrillDownCustomColumns")]
        [Category("Data Options")]
        public IEnumerable<string> DrillDownCustomColumns { get { return GetValue<IEnumerable<string>>(PivotGridControl.DrillDownCustomColumnsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DrillDownCustomColumnsProperty, value); } }
        /// <summary>
        /// An int forwarded the same way as BestFitMaxRowCount, but stored in a separate dependency
        /// property.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DrillDownMaxRowCount")]
        [Category("Data Options")]
        public int DrillDownMaxRowCount { get { return GetValue<int>(PivotGridControl.DrillDownMaxRowCountProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DrillDownMaxRowCountProperty, value); } }
        /// <summary>
        /// Style under the Data category, alongside ErrorPanelText and IsErrorPanelVisible.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ErrorPanelStyle")]
        [Category("Data")]
        public Style ErrorPanelStyle { get { return GetValue<Style>(PivotGridControl.ErrorPanelStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ErrorPanelStyleProperty, value); } }
        /// <summary>
        /// String for ErrorPanelTextProperty. It is set independently of IsErrorPanelVisible, which
        /// is a separate bool wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ErrorPanelText")]
        [Category("Data")]
        public string ErrorPanelText { get { return GetValue<string>(PivotGridControl.ErrorPanelTextProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ErrorPanelTextProperty, value); } }
        /// <summary>
        /// Typed as the interface IColumnChooserState, with Browsable(false) and no Category
        /// attribute. FieldListState, further down, has the same interface type but a different
        /// backing property.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(PivotGridControl), "ExcelFieldListState")]
        public IColumnChooserState ExcelFieldListState { get { return GetValue<IColumnChooserState>(PivotGridControl.ExcelFieldListStateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ExcelFieldListStateProperty, value); } }
        /// <summary>
        /// A ControlTemplate, not a DataTemplate, for ExcelFieldListTemplateProperty.
        /// FieldListTemplate is the other ControlTemplate for a field list.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ExcelFieldListTemplate")]
        [Category("Templates")]
        public ControlTemplate ExcelFieldListTemplate { get { return GetValue<ControlTemplate>(PivotGridControl.ExcelFieldListTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ExcelFieldListTemplateProperty, value); } }
        /// <summary>
        /// DataTemplate for FieldCellKpiTemplateProperty. The selector wrapper below is a separate
        /// property, so setting one leaves the other unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellKpiTemplate")]
        [Category("Templates")]
        public DataTemplate FieldCellKpiTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FieldCellKpiTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldCellKpiTemplateProperty, value); } }
        /// <summary>
        /// The DataTemplateSelector counterpart of FieldCellKpiTemplate, forwarded to its own
        /// dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellKpiTemplateSelector")]
        [Category("Templates")]
        public DataTemplateSelector FieldCellKpiTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.FieldCellKpiTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldCellKpiTemplateSelectorProperty, value); } }
        /// <summary>
        /// DataTemplate for FieldCellTemplateProperty. Several templates here come as
        /// template/selector pairs like this one.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellTemplate")]
        [Category("Templates")]
        public DataTemplate FieldCellTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FieldCellTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldCellTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with FieldCellTemplate; both are under Templates.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellTemplateSelector")]
        [Category("Templates")]
        public DataTemplateSelector FieldCellTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.FieldCellTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldCellTemplateSelectorProperty, value); } }
        /// <summary>
        /// Style under Data, first of the field generator trio of style, template and template
        /// selector. FieldsSource is the collection wrapper in the same category.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldGeneratorStyle")]
        [Category("Data")]
        public Style FieldGeneratorStyle { get { return GetValue<Style>(PivotGridControl.FieldGeneratorStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldGeneratorStyleProperty, value); } }
        /// <summary>
        /// DataTemplate for FieldGeneratorTemplateProperty, the middle member of the field
        /// generator trio.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldGeneratorTemplate")]
        [Category("Data")]
        public DataTemplate FieldGeneratorTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FieldGeneratorTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldGeneratorTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector for FieldGeneratorTemplateSelectorProperty, which closes the field
        /// generator trio.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldGeneratorTemplateSelector")]
        [Category("Data")]
        public DataTemplateSelector FieldGeneratorTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.FieldGeneratorTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldGeneratorTemplateSelectorProperty, value); } }
        /// <summary>
        /// Style under Appearance, unlike the FieldHeader templates that follow, which sit under
        /// Templates.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderContentStyle")]
        [Category("Appearance")]
        public Style FieldHeaderContentStyle { get { return GetValue<Style>(PivotGridControl.FieldHeaderContentStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderContentStyleProperty, value); } }
        /// <summary>
        /// DataTemplate for FieldHeaderDragIndicatorTemplateProperty. FieldHeaderDragIndicatorSize,
        /// near the end of the class, is a related double wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderDragIndicatorTemplate")]
        [Category("Templates")]
        public DataTemplate FieldHeaderDragIndicatorTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FieldHeaderDragIndicatorTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderDragIndicatorTemplateProperty, value); } }
        /// <summary>
        /// DataTemplate for FieldHeaderListTemplateProperty. The FieldHeader templates come in
        /// list, plain and tree-view forms, each with a selector.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderListTemplate")]
        [Category("Templates")]
        public DataTemplate FieldHeaderListTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FieldHeaderListTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderListTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with FieldHeaderListTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderListTemplateSelector")]
        [Category("Templates")]
        public DataTemplateSelector FieldHeaderListTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.FieldHeaderListTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderListTemplateSelectorProperty, value); } }
        /// <summary>
        /// DataTemplate for FieldHeaderTemplateProperty, the plain form among the three FieldHeader
        /// template pairs.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTemplate")]
        [Category("Templates")]
        public DataTemplate FieldHeaderTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FieldHeaderTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with FieldHeaderTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTemplateSelector")]
        [Category("Templates")]
        public DataTemplateSelector FieldHeaderTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.FieldHeaderTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderTemplateSelectorProperty, value); } }
        /// <summary>
        /// DataTemplate for FieldHeaderTreeViewTemplateProperty, the tree-view form of the header
        /// templates.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTreeViewTemplate")]
        [Category("Templates")]
        public DataTemplate FieldHeaderTreeViewTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FieldHeaderTreeViewTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderTreeViewTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with FieldHeaderTreeViewTemplate, which closes the
        /// FieldHeader template set.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTreeViewTemplateSelector")]
        [Category("Templates")]
        public DataTemplateSelector FieldHeaderTreeViewTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.FieldHeaderTreeViewTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderTreeViewTemplateSelectorProperty, value); } }
        /// <summary>
        /// A double under Layout. FieldWidth is its counterpart, and both accept fractional values.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeight")]
        [Category("Layout")]
        public double FieldHeight { get { return GetValue<double>(PivotGridControl.FieldHeightProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeightProperty, value); } }
        /// <summary>
        /// Typed as FieldListAllowedLayouts, a type that shares the property's name.
        /// FieldListLayout below is a separate wrapper with a different type.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListAllowedLayouts")]
        [Category("Customization Options")]
        public FieldListAllowedLayouts FieldListAllowedLayouts { get { return GetValue<FieldListAllowedLayouts>(PivotGridControl.FieldListAllowedLayoutsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListAllowedLayoutsProperty, value); } }
        /// <summary>
        /// Typed as the interface IColumnChooserFactory, with Browsable(false) written after the
        /// description attribute and no Category attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListFactory")]
        [Browsable(false)]
        public IColumnChooserFactory FieldListFactory { get { return GetValue<IColumnChooserFactory>(PivotGridControl.FieldListFactoryProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListFactoryProperty, value); } }
        /// <summary>
        /// Bool under View Options for FieldListIncludeVisibleFieldsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListIncludeVisibleFields")]
        [Category("View Options")]
        public bool FieldListIncludeVisibleFields { get { return GetValue<bool>(PivotGridControl.FieldListIncludeVisibleFieldsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListIncludeVisibleFieldsProperty, value); } }
        /// <summary>
        /// Typed as FieldListLayout, under Customization Options. It is stored apart from
        /// FieldListAllowedLayouts above, so the two are set independently.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListLayout")]
        [Category("Customization Options")]
        public FieldListLayout FieldListLayout { get { return GetValue<FieldListLayout>(PivotGridControl.FieldListLayoutProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListLayoutProperty, value); } }
        /// <summary>
        /// A double for FieldListSplitterXProperty. FieldListSplitterY is the separate vertical
        /// counterpart.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListSplitterX")]
        [Category("Customization Options")]
        public double FieldListSplitterX { get { return GetValue<double>(PivotGridControl.FieldListSplitterXProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListSplitterXProperty, value); } }
        /// <summary>
        /// A double for FieldListSplitterYProperty, stored separately from the X value.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListSplitterY")]
        [Category("Customization Options")]
        public double FieldListSplitterY { get { return GetValue<double>(PivotGridControl.FieldListSplitterYProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListSplitterYProperty, value); } }
        /// <summary>
        /// An IColumnChooserState wrapper hidden by Browsable(false). It is the field-list
        /// counterpart of ExcelFieldListState and has a different backing property.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListState")]
        [Browsable(false)]
        public IColumnChooserState FieldListState { get { return GetValue<IColumnChooserState>(PivotGridControl.FieldListStateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListStateProperty, value); } }
        /// <summary>
        /// Typed as FieldListStyle, a type that shares the property's name. It is not
        /// System.Windows.Style, so a Style cannot be assigned here.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListStyle")]
        [Category("Customization Options")]
        public FieldListStyle FieldListStyle { get { return GetValue<FieldListStyle>(PivotGridControl.FieldListStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListStyleProperty, value); } }
        /// <summary>
        /// ControlTemplate for FieldListTemplateProperty, the counterpart of
        /// ExcelFieldListTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListTemplate")]
        [Category("Templates")]
        public ControlTemplate FieldListTemplate { get { return GetValue<ControlTemplate>(PivotGridControl.FieldListTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListTemplateProperty, value); } }
        /// <summary>
        /// A non-generic System.Collections.IEnumerable, so its items are seen as object. This
        /// setter does not enumerate or copy what it is given.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldsSource")]
        [Category("Data")]
        public System.Collections.IEnumerable FieldsSource { get { return GetValue<System.Collections.IEnumerable>(PivotGridControl.FieldsSourceProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldsSourceProperty, value); } }
        /// <summary>
        /// Style under Templates, first of the FieldValue style, template and selector trio.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldValueStyle")]
        [Category("Templates")]
        public Style FieldValueStyle { get { return GetValue<Style>(PivotGridControl.FieldValueStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldValueStyleProperty, value); } }
        /// <summary>
        /// DataTemplate for FieldValueTemplateProperty. PrintFieldValueTemplate, further down, is a
        /// separate print-side wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldValueTemplate")]
        [Category("Templates")]
        public DataTemplate FieldValueTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FieldValueTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldValueTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with FieldValueTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldValueTemplateSelector")]
        [Category("Templates")]
        public DataTemplateSelector FieldValueTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.FieldValueTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldValueTemplateSelectorProperty, value); } }
        /// <summary>
        /// A double under Layout, the width counterpart of FieldHeight.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldWidth")]
        [Category("Layout")]
        public double FieldWidth { get { return GetValue<double>(PivotGridControl.FieldWidthProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldWidthProperty, value); } }
        /// <summary>
        /// Bool under Data Options for FilterByVisibleFieldsOnlyProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FilterByVisibleFieldsOnly")]
        [Category("Data Options")]
        public bool FilterByVisibleFieldsOnly { get { return GetValue<bool>(PivotGridControl.FilterByVisibleFieldsOnlyProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FilterByVisibleFieldsOnlyProperty, value); } }
        /// <summary>
        /// Bool under Behavior Options for FixedRowHeadersProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FixedRowHeaders")]
        [Category("Behavior Options")]
        public bool FixedRowHeaders { get { return GetValue<bool>(PivotGridControl.FixedRowHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FixedRowHeadersProperty, value); } }
        /// <summary>
        /// System.Drawing.Point holds integer X and Y; for example, new System.Drawing.Point(2, 5)
        /// gives X = 2 and Y = 5. Because it is a struct, the value is never null, and its default
        /// is (0, 0).
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FocusedCell")]
        [Category("Layout")]
        public System.Drawing.Point FocusedCell { get { return GetValue<System.Drawing.Point>(PivotGridControl.FocusedCellProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FocusedCellProperty, value); } }
        /// <summary>
        /// ControlTemplate for FocusedCellBorderTemplateProperty. It is stored separately from the
        /// FocusedCell coordinates.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FocusedCellBorderTemplate")]
        [Category("Templates")]
        public ControlTemplate FocusedCellBorderTemplate { get { return GetValue<ControlTemplate>(PivotGridControl.FocusedCellBorderTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FocusedCellBorderTemplateProperty, value); } }
        /// <summary>
        /// DataTemplate under Conditional Formatting. It is the dialog-service companion of
        /// ConditionalFormattingManagerServiceTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FormatConditionDialogServiceTemplate")]
        [Category("Conditional Formatting")]
        public DataTemplate FormatConditionDialogServiceTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FormatConditionDialogServiceTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FormatConditionDialogServiceTemplateProperty, value); } }
        /// <summary>
        /// DataTemplate under Appearance, first of the format-condition generator pair.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FormatConditionGeneratorTemplate")]
        [Category("Appearance")]
        public DataTemplate FormatConditionGeneratorTemplate { get { return GetValue<DataTemplate>(PivotGridControl.FormatConditionGeneratorTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FormatConditionGeneratorTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with FormatConditionGeneratorTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FormatConditionGeneratorTemplateSelector")]
        [Category("Appearance")]
        public DataTemplateSelector FormatConditionGeneratorTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.FormatConditionGeneratorTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FormatConditionGeneratorTemplateSelectorProperty, value); } }
        /// <summary>
        /// A non-generic IEnumerable under Appearance, like FieldsSource and GroupsSource. This
        /// setter does not enumerate it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FormatConditionsSource")]
        [Category("Appearance")]
        public System.Collections.IEnumerable FormatConditionsSource { get { return GetValue<System.Collections.IEnumerable>(PivotGridControl.FormatConditionsSourceProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FormatConditionsSourceProperty, value); } }
        /// <summary>
        /// Bool under Data Options for GroupDataCaseSensitiveProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "GroupDataCaseSensitive")]
        [Category("Data Options")]
        public bool GroupDataCaseSensitive { get { return GetValue<bool>(PivotGridControl.GroupDataCaseSensitiveProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.GroupDataCaseSensitiveProperty, value); } }
        /// <summary>
        /// Bool under View Options for GroupFieldsInFieldListProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "GroupFieldsInFieldList")]
        [Category("View Options")]
        public bool GroupFieldsInFieldList { get { return GetValue<bool>(PivotGridControl.GroupFieldsInFieldListProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.GroupFieldsInFieldListProperty, value); } }
        /// <summary>
        /// Enum GroupFilterMode under Filter Popup Options; it shares that category with
        /// ShowOnlyAvailableFilterItems.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "GroupFilterMode")]
        [Category("Filter Popup Options")]
        public GroupFilterMode GroupFilterMode { get { return GetValue<GroupFilterMode>(PivotGridControl.GroupFilterModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.GroupFilterModeProperty, value); } }
        /// <summary>
        /// Style under Data, first of the group generator trio, which mirrors the field generator
        /// trio.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "GroupGeneratorStyle")]
        [Category("Data")]
        public Style GroupGeneratorStyle { get { return GetValue<Style>(PivotGridControl.GroupGeneratorStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.GroupGeneratorStyleProperty, value); } }
        /// <summary>
        /// DataTemplate for GroupGeneratorTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "GroupGeneratorTemplate")]
        [Category("Data")]
        public DataTemplate GroupGeneratorTemplate { get { return GetValue<DataTemplate>(PivotGridControl.GroupGeneratorTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.GroupGeneratorTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector for GroupGeneratorTemplateSelectorProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "GroupGeneratorTemplateSelector")]
        [Category("Data")]
        public DataTemplateSelector GroupGeneratorTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.GroupGeneratorTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.GroupGeneratorTemplateSelectorProperty, value); } }
        /// <summary>
        /// A non-generic IEnumerable under Data, the group counterpart of FieldsSource.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "GroupsSource")]
        [Category("Data")]
        public System.Collections.IEnumerable GroupsSource { get { return GetValue<System.Collections.IEnumerable>(PivotGridControl.GroupsSourceProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.GroupsSourceProperty, value); } }
        /// <summary>
        /// Bool under Menu Options; the first of several Is…MenuEnabled flags, each with its own
        /// backing property.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsCellMenuEnabled")]
        [Category("Menu Options")]
        public bool IsCellMenuEnabled { get { return GetValue<bool>(PivotGridControl.IsCellMenuEnabledProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsCellMenuEnabledProperty, value); } }
        /// <summary>
        /// Bool under Data. It is set independently of ErrorPanelText and ErrorPanelStyle.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsErrorPanelVisible")]
        [Category("Data")]
        public bool IsErrorPanelVisible { get { return GetValue<bool>(PivotGridControl.IsErrorPanelVisibleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsErrorPanelVisibleProperty, value); } }
        /// <summary>
        /// Bool under Menu Options for IsFieldListMenuEnabledProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsFieldListMenuEnabled")]
        [Category("Menu Options")]
        public bool IsFieldListMenuEnabled { get { return GetValue<bool>(PivotGridControl.IsFieldListMenuEnabledProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsFieldListMenuEnabledProperty, value); } }
        /// <summary>
        /// Bool under Layout for IsFieldListVisibleProperty. It is separate from the field-list
        /// menu flag above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsFieldListVisible")]
        [Category("Layout")]
        public bool IsFieldListVisible { get { return GetValue<bool>(PivotGridControl.IsFieldListVisibleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsFieldListVisibleProperty, value); } }
        /// <summary>
        /// Bool under Menu Options for IsFieldValueMenuEnabledProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsFieldValueMenuEnabled")]
        [Category("Menu Options")]
        public bool IsFieldValueMenuEnabled { get { return GetValue<bool>(PivotGridControl.IsFieldValueMenuEnabledProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsFieldValueMenuEnabledProperty, value); } }
        /// <summary>
        /// Bool under Menu Options for IsFilterPopupMenuEnabledProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsFilterPopupMenuEnabled")]
        [Category("Menu Options")]
        public bool IsFilterPopupMenuEnabled { get { return GetValue<bool>(PivotGridControl.IsFilterPopupMenuEnabledProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsFilterPopupMenuEnabledProperty, value); } }
        /// <summary>
        /// Bool under Menu Options for IsHeaderAreaMenuEnabledProperty. IsHeaderMenuEnabled below
        /// is a different property.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsHeaderAreaMenuEnabled")]
        [Category("Menu Options")]
        public bool IsHeaderAreaMenuEnabled { get { return GetValue<bool>(PivotGridControl.IsHeaderAreaMenuEnabledProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsHeaderAreaMenuEnabledProperty, value); } }
        /// <summary>
        /// Bool under Menu Options for IsHeaderMenuEnabledProperty, which closes the menu flags.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsHeaderMenuEnabled")]
        [Category("Menu Options")]
        public bool IsHeaderMenuEnabled { get { return GetValue<bool>(PivotGridControl.IsHeaderMenuEnabledProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsHeaderMenuEnabledProperty, value); } }
        /// <summary>
        /// Bool under Data. The prefilter wrappers are split across the Data, Layout, Customization
        /// Options and Behavior Options categories.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsPrefilterEnabled")]
        [Category("Data")]
        public bool IsPrefilterEnabled { get { return GetValue<bool>(PivotGridControl.IsPrefilterEnabledProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsPrefilterEnabledProperty, value); } }
        /// <summary>
        /// Bool under Layout for IsPrefilterVisibleProperty. It is independent of
        /// IsPrefilterEnabled above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsPrefilterVisible")]
        [Category("Layout")]
        public bool IsPrefilterVisible { get { return GetValue<bool>(PivotGridControl.IsPrefilterVisibleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsPrefilterVisibleProperty, value); } }
        /// <summary>
        /// An int under Behavior Options. No unit is fixed here, and the value is forwarded as
        /// given.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "LoadingPanelDelay")]
        [Category("Behavior Options")]
        public int LoadingPanelDelay { get { return GetValue<int>(PivotGridControl.LoadingPanelDelayProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.LoadingPanelDelayProperty, value); } }
        /// <summary>
        /// Bool under Print Options for MergeColumnFieldValuesProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "MergeColumnFieldValues")]
        [Category("Print Options")]
        public bool MergeColumnFieldValues { get { return GetValue<bool>(PivotGridControl.MergeColumnFieldValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.MergeColumnFieldValuesProperty, value); } }
        /// <summary>
        /// Bool under Print Options for MergeRowFieldValuesProperty, the row counterpart of the
        /// column merge flag.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "MergeRowFieldValues")]
        [Category("Print Options")]
        public bool MergeRowFieldValues { get { return GetValue<bool>(PivotGridControl.MergeRowFieldValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.MergeRowFieldValuesProperty, value); } }
        /// <summary>
        /// An int under Behavior Options, next to AllowMRUFilterList. Zero and negative values are
        /// not rejected here.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "MRUFilterListCount")]
        [Category("Behavior Options")]
        public int MRUFilterListCount { get { return GetValue<int>(PivotGridControl.MRUFilterListCountProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.MRUFilterListCountProperty, value); } }
        /// <summary>
        /// String under Data, forwarded unchanged; this wrapper does not parse or validate it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "OlapConnectionString")]
        [Category("Data")]
        public string OlapConnectionString { get { return GetValue<string>(PivotGridControl.OlapConnectionStringProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapConnectionStringProperty, value); } }
        /// <summary>
        /// Typed as OlapDataProvider, a type sharing the property's name, in the run of Olap
        /// wrappers under Data.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "OlapDataProvider")]
        [Category("Data")]
        public OlapDataProvider OlapDataProvider { get { return GetValue<OlapDataProvider>(PivotGridControl.OlapDataProviderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapDataProviderProperty, value); } }
        /// <summary>
        /// Typed as PivotDefaultMemberFields, under Data.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "OlapDefaultMemberFields")]
        [Category("Data")]
        public PivotDefaultMemberFields OlapDefaultMemberFields { get { return GetValue<PivotDefaultMemberFields>(PivotGridControl.OlapDefaultMemberFieldsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapDefaultMemberFieldsProperty, value); } }
        /// <summary>
        /// Bool under Data for OlapFilterByUniqueNameProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "OlapFilterByUniqueName")]
        [Category("Data")]
        public bool OlapFilterByUniqueName { get { return GetValue<bool>(PivotGridControl.OlapFilterByUniqueNameProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapFilterByUniqueNameProperty, value); } }
        /// <summary>
        /// An int under Data, forwarded without any conversion of units.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "OlapModificationCheckInterval")]
        [Category("Data")]
        public int OlapModificationCheckInterval { get { return GetValue<int>(PivotGridControl.OlapModificationCheckIntervalProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapModificationCheckIntervalProperty, value); } }
        /// <summary>
        /// Bool under Data for OlapServerDefinedDrillDownColumnsProperty. It is separate from
        /// DrillDownCustomColumns.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "OlapServerDefinedDrillDownColumns")]
        [Category("Data")]
        public bool OlapServerDefinedDrillDownColumns { get { return GetValue<bool>(PivotGridControl.OlapServerDefinedDrillDownColumnsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapServerDefinedDrillDownColumnsProperty, value); } }
        /// <summary>
        /// Bool under Data for OlapSortUsingDiscoverXmlMetadataProperty, the last of the Olap
        /// wrappers.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "OlapSortUsingDiscoverXmlMetadata")]
        [Category("Data")]
        public bool OlapSortUsingDiscoverXmlMetadata { get { return GetValue<bool>(PivotGridControl.OlapSortUsingDiscoverXmlMetadataProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapSortUsingDiscoverXmlMetadataProperty, value); } }
        /// <summary>
        /// A FormatInfoCollection under Conditional Formatting; first of four predefined-format
        /// collections that share this type.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PredefinedColorScaleFormats")]
        [Category("Conditional Formatting")]
        public FormatInfoCollection PredefinedColorScaleFormats { get { return GetValue<FormatInfoCollection>(PivotGridControl.PredefinedColorScaleFormatsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PredefinedColorScaleFormatsProperty, value); } }
        /// <summary>
        /// A FormatInfoCollection for PredefinedDataBarFormatsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PredefinedDataBarFormats")]
        [Category("Conditional Formatting")]
        public FormatInfoCollection PredefinedDataBarFormats { get { return GetValue<FormatInfoCollection>(PivotGridControl.PredefinedDataBarFormatsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PredefinedDataBarFormatsProperty, value); } }
        /// <summary>
        /// A FormatInfoCollection for PredefinedFormatsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PredefinedFormats")]
        [Category("Conditional Formatting")]
        public FormatInfoCollection PredefinedFormats { get { return GetValue<FormatInfoCollection>(PivotGridControl.PredefinedFormatsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PredefinedFormatsProperty, value); } }
        /// <summary>
        /// A FormatInfoCollection for PredefinedIconSetFormatsProperty, the last of the four.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PredefinedIconSetFormats")]
        [Category("Conditional Formatting")]
        public FormatInfoCollection PredefinedIconSetFormats { get { return GetValue<FormatInfoCollection>(PivotGridControl.PredefinedIconSetFormatsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PredefinedIconSetFormatsProperty, value); } }
        /// <summary>
        /// A DevExpress CriteriaOperator, hidden by Browsable(false) yet still given a Category.
        /// PrefilterString below is a separate string wrapper, and this setter does not write it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrefilterCriteria")]
        [Browsable(false)]
        [Category("Data")]
        public DevExpress.Data.Filtering.CriteriaOperator PrefilterCriteria { get { return GetValue<DevExpress.Data.Filtering.CriteriaOperator>(PivotGridControl.PrefilterCriteriaProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrefilterCriteriaProperty, value); } }
        /// <summary>
        /// The string form beside PrefilterCriteria. Each of the two forwards only to its own
        /// dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrefilterString")]
        [Category("Data")]
        public string PrefilterString { get { return GetValue<string>(PivotGridControl.PrefilterStringProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrefilterStringProperty, value); } }
        /// <summary>
        /// Brush under Brushes, first of the print cell pair. The print brushes parallel the
        /// on-screen Cell and Value brushes.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintCellBackground")]
        [Category("Brushes")]
        public Brush PrintCellBackground { get { return GetValue<Brush>(PivotGridControl.PrintCellBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintCellBackgroundProperty, value); } }
        /// <summary>
        /// Brush for PrintCellForegroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintCellForeground")]
        [Category("Brushes")]
        public Brush PrintCellForeground { get { return GetValue<Brush>(PivotGridControl.PrintCellForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintCellForegroundProperty, value); } }
        /// <summary>
        /// Brush for PrintCellTotalBackgroundProperty. The print set has no Selected variants,
        /// unlike the on-screen cell brushes.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintCellTotalBackground")]
        [Category("Brushes")]
        public Brush PrintCellTotalBackground { get { return GetValue<Brush>(PivotGridControl.PrintCellTotalBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintCellTotalBackgroundProperty, value); } }
        /// <summary>
        /// Brush for PrintCellTotalForegroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintCellTotalForeground")]
        [Category("Brushes")]
        public Brush PrintCellTotalForeground { get { return GetValue<Brush>(PivotGridControl.PrintCellTotalForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintCellTotalForegroundProperty, value); } }
        /// <summary>
        /// Bool under Print Options for PrintColumnHeadersProperty. It is stored apart from
        /// ShowColumnHeaders.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintColumnHeaders")]
        [Category("Print Options")]
        public bool PrintColumnHeaders { get { return GetValue<bool>(PivotGridControl.PrintColumnHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintColumnHeadersProperty, value); } }
        /// <summary>
        /// Bool under Print Options for PrintDataHeadersProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintDataHeaders")]
        [Category("Print Options")]
        public bool PrintDataHeaders { get { return GetValue<bool>(PivotGridControl.PrintDataHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintDataHeadersProperty, value); } }
        /// <summary>
        /// DataTemplate under Print Templates. These mirror the on-screen FieldCellKpi template and
        /// selector.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintFieldCellKpiTemplate")]
        [Category("Print Templates")]
        public DataTemplate PrintFieldCellKpiTemplate { get { return GetValue<DataTemplate>(PivotGridControl.PrintFieldCellKpiTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldCellKpiTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with PrintFieldCellKpiTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintFieldCellKpiTemplateSelector")]
        [Category("Print Templates")]
        public DataTemplateSelector PrintFieldCellKpiTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.PrintFieldCellKpiTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldCellKpiTemplateSelectorProperty, value); } }
        /// <summary>
        /// DataTemplate for PrintFieldCellTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintFieldCellTemplate")]
        [Category("Print Templates")]
        public DataTemplate PrintFieldCellTemplate { get { return GetValue<DataTemplate>(PivotGridControl.PrintFieldCellTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldCellTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with PrintFieldCellTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintFieldCellTemplateSelector")]
        [Category("Print Templates")]
        public DataTemplateSelector PrintFieldCellTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.PrintFieldCellTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldCellTemplateSelectorProperty, value); } }
        /// <summary>
        /// DataTemplate for PrintFieldHeaderTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintFieldHeaderTemplate")]
        [Category("Print Templates")]
        public DataTemplate PrintFieldHeaderTemplate { get { return GetValue<DataTemplate>(PivotGridControl.PrintFieldHeaderTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldHeaderTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with PrintFieldHeaderTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintFieldHeaderTemplateSelector")]
        [Category("Print Templates")]
        public DataTemplateSelector PrintFieldHeaderTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.PrintFieldHeaderTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldHeaderTemplateSelectorProperty, value); } }
        /// <summary>
        /// DataTemplate for PrintFieldValueTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintFieldValueTemplate")]
        [Category("Print Templates")]
        public DataTemplate PrintFieldValueTemplate { get { return GetValue<DataTemplate>(PivotGridControl.PrintFieldValueTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldValueTemplateProperty, value); } }
        /// <summary>
        /// DataTemplateSelector paired with PrintFieldValueTemplate, which closes the Print
        /// Templates group.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintFieldValueTemplateSelector")]
        [Category("Print Templates")]
        public DataTemplateSelector PrintFieldValueTemplateSelector { get { return GetValue<DataTemplateSelector>(PivotGridControl.PrintFieldValueTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldValueTemplateSelectorProperty, value); } }
        /// <summary>
        /// Bool under Print Options for PrintFilterHeadersProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintFilterHeaders")]
        [Category("Print Options")]
        public bool PrintFilterHeaders { get { return GetValue<bool>(PivotGridControl.PrintFilterHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFilterHeadersProperty, value); } }
        /// <summary>
        /// Bool under Print Options for PrintHeadersOnEveryPageProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintHeadersOnEveryPage")]
        [Category("Print Options")]
        public bool PrintHeadersOnEveryPage { get { return GetValue<bool>(PivotGridControl.PrintHeadersOnEveryPageProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintHeadersOnEveryPageProperty, value); } }
        /// <summary>
        /// Bool under Print Options; PrintVertLines further down is its separate counterpart.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintHorzLines")]
        [Category("Print Options")]
        public bool PrintHorzLines { get { return GetValue<bool>(PivotGridControl.PrintHorzLinesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintHorzLinesProperty, value); } }
        /// <summary>
        /// Bool under Print Options for PrintInsertPageBreaksProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintInsertPageBreaks")]
        [Category("Print Options")]
        public bool PrintInsertPageBreaks { get { return GetValue<bool>(PivotGridControl.PrintInsertPageBreaksProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintInsertPageBreaksProperty, value); } }
        /// <summary>
        /// Fully qualified as DevExpress.Xpf.PivotGrid.Printing.PrintLayoutMode, so the type is
        /// fixed whatever the using directives import.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintLayoutMode")]
        [Category("Print Options")]
        public DevExpress.Xpf.PivotGrid.Printing.PrintLayoutMode PrintLayoutMode { get { return GetValue<DevExpress.Xpf.PivotGrid.Printing.PrintLayoutMode>(PivotGridControl.PrintLayoutModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintLayoutModeProperty, value); } }
        /// <summary>
        /// Bool under Print Options for PrintRowHeadersProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintRowHeaders")]
        [Category("Print Options")]
        public bool PrintRowHeaders { get { return GetValue<bool>(PivotGridControl.PrintRowHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintRowHeadersProperty, value); } }
        /// <summary>
        /// Bool under Print Options for PrintUnusedFilterFieldsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintUnusedFilterFields")]
        [Category("Print Options")]
        public bool PrintUnusedFilterFields { get { return GetValue<bool>(PivotGridControl.PrintUnusedFilterFieldsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintUnusedFilterFieldsProperty, value); } }
        /// <summary>
        /// Brush, first of the four print value brushes, which parallel the print cell brushes.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueBackground")]
        [Category("Brushes")]
        public Brush PrintValueBackground { get { return GetValue<Brush>(PivotGridControl.PrintValueBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintValueBackgroundProperty, value); } }
        /// <summary>
        /// Brush for PrintValueForegroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueForeground")]
        [Category("Brushes")]
        public Brush PrintValueForeground { get { return GetValue<Brush>(PivotGridControl.PrintValueForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintValueForegroundProperty, value); } }
        /// <summary>
        /// Brush for PrintValueTotalBackgroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueTotalBackground")]
        [Category("Brushes")]
        public Brush PrintValueTotalBackground { get { return GetValue<Brush>(PivotGridControl.PrintValueTotalBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintValueTotalBackgroundProperty, value); } }
        /// <summary>
        /// Brush for PrintValueTotalForegroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintValueTotalForeground")]
        [Category("Brushes")]
        public Brush PrintValueTotalForeground { get { return GetValue<Brush>(PivotGridControl.PrintValueTotalForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintValueTotalForegroundProperty, value); } }
        /// <summary>
        /// Bool under Print Options, the counterpart of PrintHorzLines.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrintVertLines")]
        [Category("Print Options")]
        public bool PrintVertLines { get { return GetValue<bool>(PivotGridControl.PrintVertLinesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintVertLinesProperty, value); } }
        /// <summary>
        /// ControlTemplate under Templates; it is stored separately from the AllowResizing flag.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ResizingIndicatorTemplate")]
        [Category("Templates")]
        public ControlTemplate ResizingIndicatorTemplate { get { return GetValue<ControlTemplate>(PivotGridControl.ResizingIndicatorTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ResizingIndicatorTemplateProperty, value); } }
        /// <summary>
        /// Writes System.Windows.VerticalAlignment in full, where ColumnFieldValuesAlignment uses
        /// the short name.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "RowFieldValuesAlignment")]
        [Category("View Options")]
        public System.Windows.VerticalAlignment RowFieldValuesAlignment { get { return GetValue<System.Windows.VerticalAlignment>(PivotGridControl.RowFieldValuesAlignmentProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowFieldValuesAlignmentProperty, value); } }
        /// <summary>
        /// A double, so a factor such as 1.5 is representable. No clamping happens in this wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "RowTotalsHeightFactor")]
        [Category("View Options")]
        public double RowTotalsHeightFactor { get { return GetValue<double>(PivotGridControl.RowTotalsHeightFactorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTotalsHeightFactorProperty, value); } }
        /// <summary>
        /// Enum FieldRowTotalsLocation, a different type from FieldColumnTotalsLocation.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "RowTotalsLocation")]
        [Category("View Options")]
        public FieldRowTotalsLocation RowTotalsLocation { get { return GetValue<FieldRowTotalsLocation>(PivotGridControl.RowTotalsLocationProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTotalsLocationProperty, value); } }
        /// <summary>
        /// An int, while RowTreeMinHeight is a double. Assigning 10.7 here needs an explicit (int)
        /// cast, which truncates it to 10.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeHeight")]
        [Category("View Options")]
        public int RowTreeHeight { get { return GetValue<int>(PivotGridControl.RowTreeHeightProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeHeightProperty, value); } }
        /// <summary>
        /// A double minimum paired with the int RowTreeHeight above, so fractional minima are
        /// allowed here.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeMinHeight")]
        [Category("View Options")]
        public double RowTreeMinHeight { get { return GetValue<double>(PivotGridControl.RowTreeMinHeightProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeMinHeightProperty, value); } }
        /// <summary>
        /// A double minimum paired with the int RowTreeWidth further down.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeMinWidth")]
        [Category("View Options")]
        public double RowTreeMinWidth { get { return GetValue<double>(PivotGridControl.RowTreeMinWidthProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeMinWidthProperty, value); } }
        /// <summary>
        /// An int under View Options for RowTreeOffsetProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeOffset")]
        [Category("View Options")]
        public int RowTreeOffset { get { return GetValue<int>(PivotGridControl.RowTreeOffsetProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeOffsetProperty, value); } }
        /// <summary>
        /// An int; as with RowTreeHeight, a double needs an explicit cast that truncates toward
        /// zero.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "RowTreeWidth")]
        [Category("View Options")]
        public int RowTreeWidth { get { return GetValue<int>(PivotGridControl.RowTreeWidthProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.RowTreeWidthProperty, value); } }
        /// <summary>
        /// Enum ScrollingMode under Layout.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ScrollingMode")]
        [Category("Layout")]
        public ScrollingMode ScrollingMode { get { return GetValue<ScrollingMode>(PivotGridControl.ScrollingModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ScrollingModeProperty, value); } }
        /// <summary>
        /// ControlTemplate under Templates for ScrollViewerTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ScrollViewerTemplate")]
        [Category("Templates")]
        public ControlTemplate ScrollViewerTemplate { get { return GetValue<ControlTemplate>(PivotGridControl.ScrollViewerTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ScrollViewerTemplateProperty, value); } }
        /// <summary>
        /// A System.Drawing.Rectangle with integer fields; for example, new Rectangle(1, 2, 3, 4)
        /// has Right = 4 and Bottom = 6. The default is Rectangle.Empty, never null.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "Selection")]
        [Category("Layout")]
        public System.Drawing.Rectangle Selection { get { return GetValue<System.Drawing.Rectangle>(PivotGridControl.SelectionProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.SelectionProperty, value); } }
        /// <summary>
        /// Enum SelectMode under Behavior Options. It is stored separately from Selection.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "SelectMode")]
        [Category("Behavior Options")]
        public SelectMode SelectMode { get { return GetValue<SelectMode>(PivotGridControl.SelectModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.SelectModeProperty, value); } }
        /// <summary>
        /// Bool under Appearance. ShowColumnsBorder near the end is a separate, hidden wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowBorder")]
        [Category("Appearance")]
        public bool ShowBorder { get { return GetValue<bool>(PivotGridControl.ShowBorderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowBorderProperty, value); } }
        /// <summary>
        /// Bool under View Options, first of the Show flags for column and row headers and totals.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnGrandTotalHeader")]
        [Category("View Options")]
        public bool ShowColumnGrandTotalHeader { get { return GetValue<bool>(PivotGridControl.ShowColumnGrandTotalHeaderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowColumnGrandTotalHeaderProperty, value); } }
        /// <summary>
        /// Bool for ShowColumnGrandTotalsProperty. It is separate from ShowColumnGrandTotalHeader
        /// above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnGrandTotals")]
        [Category("View Options")]
        public bool ShowColumnGrandTotals { get { return GetValue<bool>(PivotGridControl.ShowColumnGrandTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowColumnGrandTotalsProperty, value); } }
        /// <summary>
        /// Bool for ShowColumnHeadersProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnHeaders")]
        [Category("View Options")]
        public bool ShowColumnHeaders { get { return GetValue<bool>(PivotGridControl.ShowColumnHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowColumnHeadersProperty, value); } }
        /// <summary>
        /// Bool for ShowColumnTotalsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnTotals")]
        [Category("View Options")]
        public bool ShowColumnTotals { get { return GetValue<bool>(PivotGridControl.ShowColumnTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowColumnTotalsProperty, value); } }
        /// <summary>
        /// Bool for ShowCustomTotalsForSingleValuesProperty. The grand-total and plain variants are
        /// separate wrappers.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowCustomTotalsForSingleValues")]
        [Category("View Options")]
        public bool ShowCustomTotalsForSingleValues { get { return GetValue<bool>(PivotGridControl.ShowCustomTotalsForSingleValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowCustomTotalsForSingleValuesProperty, value); } }
        /// <summary>
        /// Bool for ShowDataHeadersProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowDataHeaders")]
        [Category("View Options")]
        public bool ShowDataHeaders { get { return GetValue<bool>(PivotGridControl.ShowDataHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowDataHeadersProperty, value); } }
        /// <summary>
        /// Bool for ShowFilterHeadersProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowFilterHeaders")]
        [Category("View Options")]
        public bool ShowFilterHeaders { get { return GetValue<bool>(PivotGridControl.ShowFilterHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowFilterHeadersProperty, value); } }
        /// <summary>
        /// Bool for ShowGrandTotalsForSingleValuesProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowGrandTotalsForSingleValues")]
        [Category("View Options")]
        public bool ShowGrandTotalsForSingleValues { get { return GetValue<bool>(PivotGridControl.ShowGrandTotalsForSingleValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowGrandTotalsForSingleValuesProperty, value); } }
        /// <summary>
        /// Bool under Behavior Options. It is set independently of LoadingPanelDelay.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowLoadingPanel")]
        [Category("Behavior Options")]
        public bool ShowLoadingPanel { get { return GetValue<bool>(PivotGridControl.ShowLoadingPanelProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowLoadingPanelProperty, value); } }
        /// <summary>
        /// Bool under Filter Popup Options for ShowOnlyAvailableFilterItemsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowOnlyAvailableFilterItems")]
        [Category("Filter Popup Options")]
        public bool ShowOnlyAvailableFilterItems { get { return GetValue<bool>(PivotGridControl.ShowOnlyAvailableFilterItemsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowOnlyAvailableFilterItemsProperty, value); } }
        /// <summary>
        /// Enum ShowPrefilterPanelMode under Data. ShowPrefilterPanel near the end is a separate
        /// bool wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowPrefilterPanelMode")]
        [Category("Data")]
        public ShowPrefilterPanelMode ShowPrefilterPanelMode { get { return GetValue<ShowPrefilterPanelMode>(PivotGridControl.ShowPrefilterPanelModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowPrefilterPanelModeProperty, value); } }
        /// <summary>
        /// Bool for ShowRowGrandTotalHeaderProperty, the row counterpart of the column header flag.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowRowGrandTotalHeader")]
        [Category("View Options")]
        public bool ShowRowGrandTotalHeader { get { return GetValue<bool>(PivotGridControl.ShowRowGrandTotalHeaderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowRowGrandTotalHeaderProperty, value); } }
        /// <summary>
        /// Bool for ShowRowGrandTotalsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowRowGrandTotals")]
        [Category("View Options")]
        public bool ShowRowGrandTotals { get { return GetValue<bool>(PivotGridControl.ShowRowGrandTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowRowGrandTotalsProperty, value); } }
        /// <summary>
        /// Bool for ShowRowHeadersProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowRowHeaders")]
        [Category("View Options")]
        public bool ShowRowHeaders { get { return GetValue<bool>(PivotGridControl.ShowRowHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowRowHeadersProperty, value); } }
        /// <summary>
        /// Bool for ShowRowTotalsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowRowTotals")]
        [Category("View Options")]
        public bool ShowRowTotals { get { return GetValue<bool>(PivotGridControl.ShowRowTotalsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowRowTotalsProperty, value); } }
        /// <summary>
        /// Bool for ShowTotalsForSingleValuesProperty, the last of the single-values trio.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowTotalsForSingleValues")]
        [Category("View Options")]
        public bool ShowTotalsForSingleValues { get { return GetValue<bool>(PivotGridControl.ShowTotalsForSingleValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowTotalsForSingleValuesProperty, value); } }
        /// <summary>
        /// Enum FieldSortBySummaryOrder under Behavior Options.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "SortBySummaryDefaultOrder")]
        [Category("Behavior Options")]
        public FieldSortBySummaryOrder SortBySummaryDefaultOrder { get { return GetValue<FieldSortBySummaryOrder>(PivotGridControl.SortBySummaryDefaultOrderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.SortBySummaryDefaultOrderProperty, value); } }
        /// <summary>
        /// Enum SummaryDataSourceFieldNaming under DataField Options.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "SummaryDataSourceFieldNaming")]
        [Category("DataField Options")]
        public SummaryDataSourceFieldNaming SummaryDataSourceFieldNaming { get { return GetValue<SummaryDataSourceFieldNaming>(PivotGridControl.SummaryDataSourceFieldNamingProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.SummaryDataSourceFieldNamingProperty, value); } }
        /// <summary>
        /// Bool under Behavior Options for UseAsyncModeProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "UseAsyncMode")]
        [Category("Behavior Options")]
        public bool UseAsyncMode { get { return GetValue<bool>(PivotGridControl.UseAsyncModeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.UseAsyncModeProperty, value); } }
        /// <summary>
        /// Typed as UseLightweightTemplates, a type that shares the property's name.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "UseLightweightTemplates")]
        [Category("View Options")]
        public UseLightweightTemplates UseLightweightTemplates { get { return GetValue<UseLightweightTemplates>(PivotGridControl.UseLightweightTemplatesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.UseLightweightTemplatesProperty, value); } }
        /// <summary>
        /// Brush, first of the eight Value brushes, which mirror the eight Cell brushes.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ValueBackground")]
        [Category("Brushes")]
        public Brush ValueBackground { get { return GetValue<Brush>(PivotGridControl.ValueBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueBackgroundProperty, value); } }
        /// <summary>
        /// Brush for ValueForegroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ValueForeground")]
        [Category("Brushes")]
        public Brush ValueForeground { get { return GetValue<Brush>(PivotGridControl.ValueForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueForegroundProperty, value); } }
        /// <summary>
        /// Brush for ValueSelectedBackgroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ValueSelectedBackground")]
        [Category("Brushes")]
        public Brush ValueSelectedBackground { get { return GetValue<Brush>(PivotGridControl.ValueSelectedBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueSelectedBackgroundProperty, value); } }
        /// <summary>
        /// Brush for ValueSelectedForegroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ValueSelectedForeground")]
        [Category("Brushes")]
        public Brush ValueSelectedForeground { get { return GetValue<Brush>(PivotGridControl.ValueSelectedForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueSelectedForegroundProperty, value); } }
        /// <summary>
        /// Brush for ValueTotalBackgroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ValueTotalBackground")]
        [Category("Brushes")]
        public Brush ValueTotalBackground { get { return GetValue<Brush>(PivotGridControl.ValueTotalBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueTotalBackgroundProperty, value); } }
        /// <summary>
        /// Brush for ValueTotalForegroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ValueTotalForeground")]
        [Category("Brushes")]
        public Brush ValueTotalForeground { get { return GetValue<Brush>(PivotGridControl.ValueTotalForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueTotalForegroundProperty, value); } }
        /// <summary>
        /// Brush for ValueTotalSelectedBackgroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ValueTotalSelectedBackground")]
        [Category("Brushes")]
        public Brush ValueTotalSelectedBackground { get { return GetValue<Brush>(PivotGridControl.ValueTotalSelectedBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueTotalSelectedBackgroundProperty, value); } }
        /// <summary>
        /// Brush for ValueTotalSelectedForegroundProperty, which completes the Value brush set.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ValueTotalSelectedForeground")]
        [Category("Brushes")]
        public Brush ValueTotalSelectedForeground { get { return GetValue<Brush>(PivotGridControl.ValueTotalSelectedForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ValueTotalSelectedForegroundProperty, value); } }
        /// <summary>
        /// A double with no Category attribute, so property grids place it in their default
        /// category.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderDragIndicatorSize")]
        public double FieldHeaderDragIndicatorSize { get { return GetValue<double>(PivotGridControl.FieldHeaderDragIndicatorSizeProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderDragIndicatorSizeProperty, value); } }
        /// <summary>
        /// Typed as PivotGridControl itself and forwarded to PivotGridProperty, with no Category
        /// attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PivotGrid")]
        public PivotGridControl PivotGrid { get { return GetValue<PivotGridControl>(PivotGridControl.PivotGridProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PivotGridProperty, value); } }
        /// <summary>
        /// The fully qualified DevExpress.Xpf.Core.CriteriaOperatorInfo, with no Category
        /// attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ActiveFilterInfo")]
        public DevExpress.Xpf.Core.CriteriaOperatorInfo ActiveFilterInfo { get { return GetValue<DevExpress.Xpf.Core.CriteriaOperatorInfo>(PivotGridControl.ActiveFilterInfoProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ActiveFilterInfoProperty, value); } }
        /// <summary>
        /// Bool under Behavior Options, stored separately from the other prefilter flags.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "CanEnablePrefilter")]
        [Category("Behavior Options")]
        public bool CanEnablePrefilter { get { return GetValue<bool>(PivotGridControl.CanEnablePrefilterProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.CanEnablePrefilterProperty, value); } }
        /// <summary>
        /// Bool under Behavior Options for IsFilterPopupWaitIndicatorVisibleProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsFilterPopupWaitIndicatorVisible")]
        [Category("Behavior Options")]
        public bool IsFilterPopupWaitIndicatorVisible { get { return GetValue<bool>(PivotGridControl.IsFilterPopupWaitIndicatorVisibleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsFilterPopupWaitIndicatorVisibleProperty, value); } }
        /// <summary>
        /// Bool under Behavior Options, the counterpart of the filter-popup wait indicator flag.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "IsMainWaitIndicatorVisible")]
        [Category("Behavior Options")]
        public bool IsMainWaitIndicatorVisible { get { return GetValue<bool>(PivotGridControl.IsMainWaitIndicatorVisibleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.IsMainWaitIndicatorVisibleProperty, value); } }
        /// <summary>
        /// An integer System.Drawing.Point; LeftTopPixelCoord below holds the double-based
        /// counterpart.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "LeftTopCoord")]
        [Category("Layout")]
        public System.Drawing.Point LeftTopCoord { get { return GetValue<System.Drawing.Point>(PivotGridControl.LeftTopCoordProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.LeftTopCoordProperty, value); } }
        /// <summary>
        /// A System.Windows.Point with double X and Y, so a value such as (12.5, 40) keeps its
        /// fraction.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "LeftTopPixelCoord")]
        [Category("Layout")]
        public System.Windows.Point LeftTopPixelCoord { get { return GetValue<System.Windows.Point>(PivotGridControl.LeftTopPixelCoordProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.LeftTopPixelCoordProperty, value); } }
        /// <summary>
        /// String with no Category attribute, stored apart from PrefilterString.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "PrefilterPanelText")]
        public string PrefilterPanelText { get { return GetValue<string>(PivotGridControl.PrefilterPanelTextProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrefilterPanelTextProperty, value); } }
        /// <summary>
        /// Browsable(false) hides this member from property grids, and EditorBrowsable(Never) hides
        /// it from code completion. It still compiles and can be set.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowColumnsBorder")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShowColumnsBorder { get { return GetValue<bool>(PivotGridControl.ShowColumnsBorderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowColumnsBorderProperty, value); } }
        /// <summary>
        /// Bool under Data, separate from the enum-typed ShowPrefilterPanelMode.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ShowPrefilterPanel")]
        [Category("Data")]
        public bool ShowPrefilterPanel { get { return GetValue<bool>(PivotGridControl.ShowPrefilterPanelProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ShowPrefilterPanelProperty, value); } }
        /// <summary>
        /// The property shares its type name UserAction and has no Category attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "UserAction")]
        public UserAction UserAction { get { return GetValue<UserAction>(PivotGridControl.UserActionProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.UserActionProperty, value); } }
    }
}
