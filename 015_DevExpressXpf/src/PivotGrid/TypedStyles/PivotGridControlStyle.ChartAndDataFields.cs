/*
 * Exposes PivotGridControl options as strongly typed members of a style class, so a style can give
 * each option either a plain value or a markup extension. Most options come as a pair keyed on one
 * static identifier of PivotGridControl. The value member reads through GetValue<T>, passing the
 * identifier and typeof(PivotGridControl), and writes through SetValue. The MarkupExtension member
 * ending in _Source reads through GetSource_ and writes through SetSource. The members declare no
 * fields; every access goes straight to those helpers, and Category, Browsable and
 * DXTypedStyleDescription attributes decide how property browsers group, hide and label each
 * member.
 */
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    public partial class PivotGridControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {

        /// <summary>
        /// Both accessors key on ChartFieldValuesProvideModeProperty. The member is typed
        /// MarkupExtension, so it accepts objects derived from that class, such as a Binding or a
        /// StaticResourceExtension, rather than a value of the option's own type.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartFieldValuesProvideMode")]
        public System.Windows.Markup.MarkupExtension ChartFieldValuesProvideMode_Source {
            get {
                // The return type is MarkupExtension, so a caller gets back the source object that
                // was attached, not a resolved option value.
                return GetSource_(PivotGridControl.ChartFieldValuesProvideModeProperty);
            }
            set {
                // SetSource receives the extension object as assigned; this member neither
                // evaluates nor checks it.
                SetSource(PivotGridControl.ChartFieldValuesProvideModeProperty, value);
            }
        }
        /// <summary>
        /// ChartMaxPointCountInSeries is exposed twice: this Int32 member for a literal number and
        /// the _Source member below for an extension. Both members carry the same Category and
        /// description key, so a property browser lists them side by side.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartMaxPointCountInSeries")]
        public System.Int32 ChartMaxPointCountInSeries {
            get {
                // GetValue<Int32> gets typeof(PivotGridControl) as well as the identifier, while
                // the setter below passes the identifier only. A copy of this member made for
                // another control must change both the identifier and this type argument.
                return this.GetValue<System.Int32>(PivotGridControl.ChartMaxPointCountInSeriesProperty, typeof(PivotGridControl));
            }
            set {
                // The int is forwarded as given: no range check is made here, so zero or negative
                // counts reach SetValue unchanged.
                SetValue(PivotGridControl.ChartMaxPointCountInSeriesProperty, value);
            }
        }
        /// <summary>
        /// Shares ChartMaxPointCountInSeriesProperty with the Int32 member above. The two members
        /// differ only in the kind of object stored and in the helper pair that stores it.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartMaxPointCountInSeries")]
        public System.Windows.Markup.MarkupExtension ChartMaxPointCountInSeries_Source {
            get {
                return GetSource_(PivotGridControl.ChartMaxPointCountInSeriesProperty);
            }
            set {
                SetSource(PivotGridControl.ChartMaxPointCountInSeriesProperty, value);
            }
        }
        /// <summary>
        /// ChartMaxSeriesCount repeats the Int32 layout of ChartMaxPointCountInSeries: an int
        /// member through GetValue&lt;Int32&gt; and SetValue, then a MarkupExtension member through
        /// GetSource_ and SetSource.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartMaxSeriesCount")]
        public System.Int32 ChartMaxSeriesCount {
            get {
                return this.GetValue<System.Int32>(PivotGridControl.ChartMaxSeriesCountProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartMaxSeriesCountProperty, value);
            }
        }
        /// <summary>
        /// The description string is plain text, so the compiler does not check it against the
        /// control. The PivotGridControl.ChartMaxSeriesCountProperty reference, by contrast, stops
        /// the build if that field is renamed.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartMaxSeriesCount")]
        public System.Windows.Markup.MarkupExtension ChartMaxSeriesCount_Source {
            get {
                return GetSource_(PivotGridControl.ChartMaxSeriesCountProperty);
            }
            set {
                SetSource(PivotGridControl.ChartMaxSeriesCountProperty, value);
            }
        }
        /// <summary>
        /// Browsable(false) hides this System.Type option, and its _Source sibling, from property
        /// browsers. Code and XAML can still set it, because the member stays public.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideCellValuesAsType")]
        [System.ComponentModel.Browsable(false)]
        public System.Type ChartProvideCellValuesAsType {
            get {
                // GetValue<System.Type> returns a Type object. Since System.Type is a reference
                // type, the return type admits null, unlike the Int32 and Boolean members.
                return this.GetValue<System.Type>(PivotGridControl.ChartProvideCellValuesAsTypeProperty, typeof(PivotGridControl));
            }
            set {
                // Accepts any Type instance, null included; nothing here restricts which Type
                // values are passed on to SetValue.
                SetValue(PivotGridControl.ChartProvideCellValuesAsTypeProperty, value);
            }
        }
        /// <summary>
        /// Also Browsable(false), matching the typed member, so the whole
        /// ChartProvideCellValuesAsType pair stays out of property browsers while remaining
        /// settable from code.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideCellValuesAsType")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension ChartProvideCellValuesAsType_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideCellValuesAsTypeProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideCellValuesAsTypeProperty, value);
            }
        }
        /// <summary>
        /// Boolean options such as ChartProvideColumnCustomTotals read through
        /// GetValue&lt;Boolean&gt;. The getter yields a plain bool, true or false, with nothing
        /// that marks the option as unassigned.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideColumnCustomTotals")]
        public System.Boolean ChartProvideColumnCustomTotals {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.ChartProvideColumnCustomTotalsProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideColumnCustomTotalsProperty, value);
            }
        }
        /// <summary>
        /// MarkupExtension counterpart of ChartProvideColumnCustomTotals. It accepts a Binding or a
        /// resource extension where the member above accepts only true or false.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideColumnCustomTotals")]
        public System.Windows.Markup.MarkupExtension ChartProvideColumnCustomTotals_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideColumnCustomTotalsProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideColumnCustomTotalsProperty, value);
            }
        }
        /// <summary>
        /// Second of the hidden Type options. This option and ChartProvideRowFieldValuesAsType
        /// further down are shaped alike, one for columns and one for rows, each with
        /// Browsable(false) on both members.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideColumnFieldValuesAsType")]
        [System.ComponentModel.Browsable(false)]
        public System.Type ChartProvideColumnFieldValuesAsType {
            get {
                return this.GetValue<System.Type>(PivotGridControl.ChartProvideColumnFieldValuesAsTypeProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideColumnFieldValuesAsTypeProperty, value);
            }
        }
        /// <summary>
        /// Hidden like its typed sibling. Both members read and write
        /// ChartProvideColumnFieldValuesAsTypeProperty, so dropping Browsable(false) from only one
        /// would leave the option half visible in a browser.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideColumnFieldValuesAsType")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension ChartProvideColumnFieldValuesAsType_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideColumnFieldValuesAsTypeProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideColumnFieldValuesAsTypeProperty, value);
            }
        }
        /// <summary>
        /// ChartProvideColumnGrandTotals, ChartProvideColumnTotals and
        /// ChartProvideColumnCustomTotals are three independent Boolean options, each on its own
        /// identifier; setting one of them here writes none of the others.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideColumnGrandTotals")]
        public System.Boolean ChartProvideColumnGrandTotals {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.ChartProvideColumnGrandTotalsProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideColumnGrandTotalsProperty, value);
            }
        }
        /// <summary>
        /// Category and description key are copied from the typed member above. Keep them equal
        /// when editing, so both members land in the same property-browser category.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideColumnGrandTotals")]
        public System.Windows.Markup.MarkupExtension ChartProvideColumnGrandTotals_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideColumnGrandTotalsProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideColumnGrandTotalsProperty, value);
            }
        }
        /// <summary>
        /// Boolean option read with GetValue&lt;Boolean&gt;. Because bool is a value type, the
        /// getter returns true or false and never null.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideColumnTotals")]
        public System.Boolean ChartProvideColumnTotals {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.ChartProvideColumnTotalsProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideColumnTotalsProperty, value);
            }
        }
        /// <summary>
        /// ChartProvideColumnTotalsProperty is shared with the member above. The setter passes the
        /// extension to SetSource as given, with no check on what kind of extension it is.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideColumnTotals")]
        public System.Windows.Markup.MarkupExtension ChartProvideColumnTotals_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideColumnTotalsProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideColumnTotalsProperty, value);
            }
        }
        /// <summary>
        /// A single Boolean switch. These members neither derive it from the column and row total
        /// options around it nor adjust those options when it changes.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideDataByColumns")]
        public System.Boolean ChartProvideDataByColumns {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.ChartProvideDataByColumnsProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideDataByColumnsProperty, value);
            }
        }
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideDataByColumns")]
        public System.Windows.Markup.MarkupExtension ChartProvideDataByColumns_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideDataByColumnsProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideDataByColumnsProperty, value);
            }
        }
        /// <summary>
        /// Boolean pair in the value/_Source layout. As with every member here, the setter forwards
        /// at once, so each assignment reaches SetValue separately and in the order the assignments
        /// are made.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideEmptyCells")]
        public System.Boolean ChartProvideEmptyCells {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.ChartProvideEmptyCellsProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideEmptyCellsProperty, value);
            }
        }
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideEmptyCells")]
        public System.Windows.Markup.MarkupExtension ChartProvideEmptyCells_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideEmptyCellsProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideEmptyCellsProperty, value);
            }
        }
        /// <summary>
        /// Row counterparts of the column options start here. RowCustomTotals,
        /// RowFieldValuesAsType, RowGrandTotals and RowTotals mirror ColumnCustomTotals,
        /// ColumnFieldValuesAsType, ColumnGrandTotals and ColumnTotals in type and attributes, each
        /// on its own Row identifier.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideRowCustomTotals")]
        public System.Boolean ChartProvideRowCustomTotals {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.ChartProvideRowCustomTotalsProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideRowCustomTotalsProperty, value);
            }
        }
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideRowCustomTotals")]
        public System.Windows.Markup.MarkupExtension ChartProvideRowCustomTotals_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideRowCustomTotalsProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideRowCustomTotalsProperty, value);
            }
        }
        /// <summary>
        /// Hidden Type option for rows. Its accessors address
        /// ChartProvideRowFieldValuesAsTypeProperty, not the column identifier, so turning a copy
        /// of the column member into this one means changing both identifier references and the
        /// description string.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideRowFieldValuesAsType")]
        [System.ComponentModel.Browsable(false)]
        public System.Type ChartProvideRowFieldValuesAsType {
            get {
                return this.GetValue<System.Type>(PivotGridControl.ChartProvideRowFieldValuesAsTypeProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideRowFieldValuesAsTypeProperty, value);
            }
        }
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideRowFieldValuesAsType")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension ChartProvideRowFieldValuesAsType_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideRowFieldValuesAsTypeProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideRowFieldValuesAsTypeProperty, value);
            }
        }
        /// <summary>
        /// Boolean row option, independent of its column twin: ChartProvideRowGrandTotalsProperty
        /// and ChartProvideColumnGrandTotalsProperty are separate identifiers.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideRowGrandTotals")]
        public System.Boolean ChartProvideRowGrandTotals {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.ChartProvideRowGrandTotalsProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideRowGrandTotalsProperty, value);
            }
        }
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideRowGrandTotals")]
        public System.Windows.Markup.MarkupExtension ChartProvideRowGrandTotals_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideRowGrandTotalsProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideRowGrandTotalsProperty, value);
            }
        }
        /// <summary>
        /// Row version of ChartProvideColumnTotals, with the same Boolean type and the same
        /// unhidden attributes.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideRowTotals")]
        public System.Boolean ChartProvideRowTotals {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.ChartProvideRowTotalsProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartProvideRowTotalsProperty, value);
            }
        }
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartProvideRowTotals")]
        public System.Windows.Markup.MarkupExtension ChartProvideRowTotals_Source {
            get {
                return GetSource_(PivotGridControl.ChartProvideRowTotalsProperty);
            }
            set {
                SetSource(PivotGridControl.ChartProvideRowTotalsProperty, value);
            }
        }
        /// <summary>
        /// Boolean option, stored and read like the others. Nothing in these members links it to
        /// any selection state of the control.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartSelectionOnly")]
        public System.Boolean ChartSelectionOnly {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.ChartSelectionOnlyProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartSelectionOnlyProperty, value);
            }
        }
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartSelectionOnly")]
        public System.Windows.Markup.MarkupExtension ChartSelectionOnly_Source {
            get {
                return GetSource_(PivotGridControl.ChartSelectionOnlyProperty);
            }
            set {
                SetSource(PivotGridControl.ChartSelectionOnlyProperty, value);
            }
        }
        /// <summary>
        /// Int32 option. The member carries no unit or bounds, so any int, 0 and negative values
        /// included, is stored as given.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartUpdateDelay")]
        public System.Int32 ChartUpdateDelay {
            get {
                return this.GetValue<System.Int32>(PivotGridControl.ChartUpdateDelayProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ChartUpdateDelayProperty, value);
            }
        }
        /// <summary>
        /// Last member in the ChartDataSource Options category. Members are ordered by option name
        /// rather than by category, so the categories that follow interleave, with Behavior Options
        /// appearing both before and after View Options.
        /// </summary>
        [System.ComponentModel.Category(@"ChartDataSource Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ChartUpdateDelay")]
        public System.Windows.Markup.MarkupExtension ChartUpdateDelay_Source {
            get {
                return GetSource_(PivotGridControl.ChartUpdateDelayProperty);
            }
            set {
                SetSource(PivotGridControl.ChartUpdateDelayProperty, value);
            }
        }
        /// <summary>
        /// Enum option of type CopyCollapsedValuesMode, passed to GetValue as its type argument so
        /// the getter returns the enum itself. The setter accepts any value of that enum, including
        /// an undefined numeric value produced by a cast.
        /// </summary>
        [System.ComponentModel.Category(@"Behavior Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ClipboardCopyCollapsedValuesMode")]
        public DevExpress.Xpf.PivotGrid.CopyCollapsedValuesMode ClipboardCopyCollapsedValuesMode {
            get {
                return this.GetValue<DevExpress.Xpf.PivotGrid.CopyCollapsedValuesMode>(PivotGridControl.ClipboardCopyCollapsedValuesModeProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ClipboardCopyCollapsedValuesModeProperty, value);
            }
        }
        /// <summary>
        /// The extension form of ClipboardCopyCollapsedValuesMode. It is keyed on the same
        /// identifier and sits in the same Behavior Options category.
        /// </summary>
        [System.ComponentModel.Category(@"Behavior Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ClipboardCopyCollapsedValuesMode")]
        public System.Windows.Markup.MarkupExtension ClipboardCopyCollapsedValuesMode_Source {
            get {
                return GetSource_(PivotGridControl.ClipboardCopyCollapsedValuesModeProperty);
            }
            set {
                SetSource(PivotGridControl.ClipboardCopyCollapsedValuesModeProperty, value);
            }
        }
        /// <summary>
        /// Hidden with Browsable(false) like the Type options, though its type is the
        /// CopyMultiSelectionMode enum. Among these members it is the only Behavior Options pair
        /// that is hidden.
        /// </summary>
        [System.ComponentModel.Category(@"Behavior Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ClipboardCopyMultiSelectionMode")]
        [System.ComponentModel.Browsable(false)]
        public DevExpress.Xpf.PivotGrid.CopyMultiSelectionMode ClipboardCopyMultiSelectionMode {
            get {
                return this.GetValue<DevExpress.Xpf.PivotGrid.CopyMultiSelectionMode>(PivotGridControl.ClipboardCopyMultiSelectionModeProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ClipboardCopyMultiSelectionModeProperty, value);
            }
        }
        [System.ComponentModel.Category(@"Behavior Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ClipboardCopyMultiSelectionMode")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension ClipboardCopyMultiSelectionMode_Source {
            get {
                return GetSource_(PivotGridControl.ClipboardCopyMultiSelectionModeProperty);
            }
            set {
                SetSource(PivotGridControl.ClipboardCopyMultiSelectionModeProperty, value);
            }
        }
        /// <summary>
        /// Typed as the WPF VerticalAlignment enum rather than a PivotGrid type, so Top, Center,
        /// Bottom and Stretch are the named values it takes.
        /// </summary>
        [System.ComponentModel.Category(@"View Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ColumnFieldValuesAlignment")]
        public System.Windows.VerticalAlignment ColumnFieldValuesAlignment {
            get {
                return this.GetValue<System.Windows.VerticalAlignment>(PivotGridControl.ColumnFieldValuesAlignmentProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ColumnFieldValuesAlignmentProperty, value);
            }
        }
        [System.ComponentModel.Category(@"View Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ColumnFieldValuesAlignment")]
        public System.Windows.Markup.MarkupExtension ColumnFieldValuesAlignment_Source {
            get {
                return GetSource_(PivotGridControl.ColumnFieldValuesAlignmentProperty);
            }
            set {
                SetSource(PivotGridControl.ColumnFieldValuesAlignmentProperty, value);
            }
        }
        /// <summary>
        /// Enum option of type FieldColumnTotalsLocation. It has a separate identifier from
        /// ChartProvideColumnTotalsProperty, so setting either member leaves the other untouched.
        /// </summary>
        [System.ComponentModel.Category(@"View Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ColumnTotalsLocation")]
        public DevExpress.Xpf.PivotGrid.FieldColumnTotalsLocation ColumnTotalsLocation {
            get {
                return this.GetValue<DevExpress.Xpf.PivotGrid.FieldColumnTotalsLocation>(PivotGridControl.ColumnTotalsLocationProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ColumnTotalsLocationProperty, value);
            }
        }
        [System.ComponentModel.Category(@"View Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ColumnTotalsLocation")]
        public System.Windows.Markup.MarkupExtension ColumnTotalsLocation_Source {
            get {
                return GetSource_(PivotGridControl.ColumnTotalsLocationProperty);
            }
            set {
                SetSource(PivotGridControl.ColumnTotalsLocationProperty, value);
            }
        }
        /// <summary>
        /// Holds a WPF DataTemplate. DataTemplate is a reference type, so the return type admits
        /// null, and the setter forwards whatever template object it is given.
        /// </summary>
        [System.ComponentModel.Category(@"Conditional Formatting")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ConditionalFormattingManagerServiceTemplate")]
        public System.Windows.DataTemplate ConditionalFormattingManagerServiceTemplate {
            get {
                return this.GetValue<System.Windows.DataTemplate>(PivotGridControl.ConditionalFormattingManagerServiceTemplateProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.ConditionalFormattingManagerServiceTemplateProperty, value);
            }
        }
        /// <summary>
        /// Accepts a StaticResourceExtension or DynamicResourceExtension, both MarkupExtension
        /// types, in place of an inline DataTemplate.
        /// </summary>
        [System.ComponentModel.Category(@"Conditional Formatting")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "ConditionalFormattingManagerServiceTemplate")]
        public System.Windows.Markup.MarkupExtension ConditionalFormattingManagerServiceTemplate_Source {
            get {
                return GetSource_(PivotGridControl.ConditionalFormattingManagerServiceTemplateProperty);
            }
            set {
                SetSource(PivotGridControl.ConditionalFormattingManagerServiceTemplateProperty, value);
            }
        }
        /// <summary>
        /// Boolean option filed under Behavior Options with the two Clipboard enum options,
        /// although name order puts ColumnFieldValuesAlignment and the other View Options members
        /// between them.
        /// </summary>
        [System.ComponentModel.Category(@"Behavior Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "CopyToClipboardWithFieldValues")]
        public System.Boolean CopyToClipboardWithFieldValues {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.CopyToClipboardWithFieldValuesProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.CopyToClipboardWithFieldValuesProperty, value);
            }
        }
        [System.ComponentModel.Category(@"Behavior Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "CopyToClipboardWithFieldValues")]
        public System.Windows.Markup.MarkupExtension CopyToClipboardWithFieldValues_Source {
            get {
                return GetSource_(PivotGridControl.CopyToClipboardWithFieldValuesProperty);
            }
            set {
                SetSource(PivotGridControl.CopyToClipboardWithFieldValuesProperty, value);
            }
        }
        /// <summary>
        /// Enum option whose type, DataFieldArea, has the same name as the property. Writing the
        /// type fully qualified in the type argument removes any doubt between the two.
        /// </summary>
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldArea")]
        public DevExpress.Xpf.PivotGrid.DataFieldArea DataFieldArea {
            get {
                return this.GetValue<DevExpress.Xpf.PivotGrid.DataFieldArea>(PivotGridControl.DataFieldAreaProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DataFieldAreaProperty, value);
            }
        }
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldArea")]
        public System.Windows.Markup.MarkupExtension DataFieldArea_Source {
            get {
                return GetSource_(PivotGridControl.DataFieldAreaProperty);
            }
            set {
                SetSource(PivotGridControl.DataFieldAreaProperty, value);
            }
        }
        /// <summary>
        /// Int32 index. Nothing here ties it to DataFieldArea or checks it against a count, so -1
        /// or a number past the end is stored as given.
        /// </summary>
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldAreaIndex")]
        public System.Int32 DataFieldAreaIndex {
            get {
                return this.GetValue<System.Int32>(PivotGridControl.DataFieldAreaIndexProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DataFieldAreaIndexProperty, value);
            }
        }
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldAreaIndex")]
        public System.Windows.Markup.MarkupExtension DataFieldAreaIndex_Source {
            get {
                return GetSource_(PivotGridControl.DataFieldAreaIndexProperty);
            }
            set {
                SetSource(PivotGridControl.DataFieldAreaIndexProperty, value);
            }
        }
        /// <summary>
        /// String option. Since string is a reference type, null can be passed and is forwarded to
        /// SetValue unchanged.
        /// </summary>
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldCaption")]
        public System.String DataFieldCaption {
            get {
                return this.GetValue<System.String>(PivotGridControl.DataFieldCaptionProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DataFieldCaptionProperty, value);
            }
        }
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldCaption")]
        public System.Windows.Markup.MarkupExtension DataFieldCaption_Source {
            get {
                return GetSource_(PivotGridControl.DataFieldCaptionProperty);
            }
            set {
                SetSource(PivotGridControl.DataFieldCaptionProperty, value);
            }
        }
        /// <summary>
        /// Double option. Double admits NaN, infinities and negative values, and no check here
        /// excludes them before SetValue.
        /// </summary>
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldHeight")]
        public System.Double DataFieldHeight {
            get {
                return this.GetValue<System.Double>(PivotGridControl.DataFieldHeightProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DataFieldHeightProperty, value);
            }
        }
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldHeight")]
        public System.Windows.Markup.MarkupExtension DataFieldHeight_Source {
            get {
                return GetSource_(PivotGridControl.DataFieldHeightProperty);
            }
            set {
                SetSource(PivotGridControl.DataFieldHeightProperty, value);
            }
        }
        /// <summary>
        /// Grouped under Data Options rather than DataField Options, unlike the DataField members
        /// on either side of it. The Category text alone decides that grouping.
        /// </summary>
        [System.ComponentModel.Category(@"Data Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldUnboundExpressionMode")]
        public DevExpress.Xpf.PivotGrid.UnboundExpressionMode DataFieldUnboundExpressionMode {
            get {
                return this.GetValue<DevExpress.Xpf.PivotGrid.UnboundExpressionMode>(PivotGridControl.DataFieldUnboundExpressionModeProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DataFieldUnboundExpressionModeProperty, value);
            }
        }
        [System.ComponentModel.Category(@"Data Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldUnboundExpressionMode")]
        public System.Windows.Markup.MarkupExtension DataFieldUnboundExpressionMode_Source {
            get {
                return GetSource_(PivotGridControl.DataFieldUnboundExpressionModeProperty);
            }
            set {
                SetSource(PivotGridControl.DataFieldUnboundExpressionModeProperty, value);
            }
        }
        /// <summary>
        /// Width counterpart of DataFieldHeight: also Double, also unchecked, on its own
        /// identifier.
        /// </summary>
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldWidth")]
        public System.Double DataFieldWidth {
            get {
                return this.GetValue<System.Double>(PivotGridControl.DataFieldWidthProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DataFieldWidthProperty, value);
            }
        }
        [System.ComponentModel.Category(@"DataField Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataFieldWidth")]
        public System.Windows.Markup.MarkupExtension DataFieldWidth_Source {
            get {
                return GetSource_(PivotGridControl.DataFieldWidthProperty);
            }
            set {
                SetSource(PivotGridControl.DataFieldWidthProperty, value);
            }
        }
        /// <summary>
        /// The only Layout category pair among these members. Its enum type DataHeadersDisplayMode
        /// has the same name as the property, as with DataFieldArea.
        /// </summary>
        [System.ComponentModel.Category(@"Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataHeadersDisplayMode")]
        public DevExpress.Xpf.PivotGrid.DataHeadersDisplayMode DataHeadersDisplayMode {
            get {
                return this.GetValue<DevExpress.Xpf.PivotGrid.DataHeadersDisplayMode>(PivotGridControl.DataHeadersDisplayModeProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DataHeadersDisplayModeProperty, value);
            }
        }
        [System.ComponentModel.Category(@"Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataHeadersDisplayMode")]
        public System.Windows.Markup.MarkupExtension DataHeadersDisplayMode_Source {
            get {
                return GetSource_(PivotGridControl.DataHeadersDisplayModeProperty);
            }
            set {
                SetSource(PivotGridControl.DataHeadersDisplayModeProperty, value);
            }
        }
        /// <summary>
        /// Enum option named like its type, placed under Data Options together with
        /// DataFieldUnboundExpressionMode.
        /// </summary>
        [System.ComponentModel.Category(@"Data Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataProcessingEngine")]
        public DevExpress.Xpf.PivotGrid.DataProcessingEngine DataProcessingEngine {
            get {
                return this.GetValue<DevExpress.Xpf.PivotGrid.DataProcessingEngine>(PivotGridControl.DataProcessingEngineProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DataProcessingEngineProperty, value);
            }
        }
        [System.ComponentModel.Category(@"Data Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataProcessingEngine")]
        public System.Windows.Markup.MarkupExtension DataProcessingEngine_Source {
            get {
                return GetSource_(PivotGridControl.DataProcessingEngineProperty);
            }
            set {
                SetSource(PivotGridControl.DataProcessingEngineProperty, value);
            }
        }
        /// <summary>
        /// Typed System.Object, so any object, or null, compiles here. The member does no check on
        /// the kind of source, and GetValue&lt;System.Object&gt; returns it without a cast.
        /// </summary>
        [System.ComponentModel.Category(@"Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataSource")]
        public System.Object DataSource {
            get {
                return this.GetValue<System.Object>(PivotGridControl.DataSourceProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DataSourceProperty, value);
            }
        }
        /// <summary>
        /// Accepts a Binding, which derives from MarkupExtension, where the member above takes the
        /// source object itself.
        /// </summary>
        [System.ComponentModel.Category(@"Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DataSource")]
        public System.Windows.Markup.MarkupExtension DataSource_Source {
            get {
                return GetSource_(PivotGridControl.DataSourceProperty);
            }
            set {
                SetSource(PivotGridControl.DataSourceProperty, value);
            }
        }
        /// <summary>
        /// Boolean option in the Customization Options category. Its accessors follow the same
        /// GetValue&lt;Boolean&gt;/SetValue shape as the other Boolean members.
        /// </summary>
        [System.ComponentModel.Category(@"Customization Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "DeferredUpdates")]
        public System.Boolean DeferredUpdates {
            get {
                return this.GetValue<System.Boolean>(PivotGridControl.DeferredUpdatesProperty, typeof(PivotGridControl));
            }
            set {
                SetValue(PivotGridControl.DeferredUpdatesProperty, value);
            }
        }
    }
}
