/*
 * Exposes dependency properties of DevExpress.Xpf.Grid.DataViewBase as typed CLR properties on a
 * class derived from ControlTriggerExtension, so code and markup can name them with compile-time
 * types instead of raw DependencyProperty identifiers. Each getter calls the inherited GetValue<T>
 * with the matching DataViewBase.XxxProperty identifier and typeof(DataViewBase) as the owner
 * type. Each setter passes the same identifier and the incoming value to the inherited SetValue.
 * The class declares no fields and no logic of its own, so storage and lookup are left entirely to
 * those inherited calls. Attributes supply designer metadata: Category grouping, a
 * DXTypedStyleDescription pairing each member with a DataViewBase member name, and Browsable,
 * EditorBrowsable and Obsolete flags on some members.
 */
using System;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;


namespace DevExpress.Xpf.Grid.TypedStyles {
    /// <summary>
    /// In each member below, four things refer to the same DataViewBase property and must change
    /// together: the CLR property name, the name string in DXTypedStyleDescription, the
    /// DataViewBase.XxxProperty identifier used by both accessors, and the type argument of
    /// GetValue&lt;T&gt;, which matches the declared property type. Nothing here checks, converts
    /// or compares a value before passing it on. Each setter calls SetValue even when the new value
    /// equals the current one. No member reads or writes another member's identifier, so setting
    /// one property never changes another through this class.
    /// </summary>
    public class DataViewBaseTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        /// <summary>
        /// A plain Boolean, so callers can assign only true or false. Because Boolean is the type
        /// argument to GetValue, the getter returns the value without a cast at this level.
        /// </summary>
        [Category("Options Filter"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowColumnFiltering")]
        public System.Boolean AllowColumnFiltering { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowColumnFilteringProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowColumnFilteringProperty, value); } }
        /// <summary>
        /// AllowMoving further down is marked obsolete and its message points here. The two members
        /// forward to separate DataViewBase identifiers, so setting one through this class does not
        /// set the other.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowColumnMoving")]
        public System.Boolean AllowColumnMoving { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowColumnMovingProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowColumnMovingProperty, value); } }
        /// <summary>
        /// Forwarded to its own identifier. Nothing in this class ties it to
        /// ShowValidationAttributeErrors, ValidatesOnNotifyDataErrors or AllowLeaveInvalidEditor,
        /// so each of those has to be set separately.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowCommitOnValidationAttributeError")]
        public System.Boolean AllowCommitOnValidationAttributeError { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowCommitOnValidationAttributeErrorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowCommitOnValidationAttributeErrorProperty, value); } }
        /// <summary>
        /// Carries no Category attribute, unlike most of its neighbours, so it is left out of
        /// category grouping in designers. The other drag members (AllowScrollingOnDrag,
        /// AllowSortedDataDragDrop, AutoExpandOnDrag and the drag templates) are uncategorized in
        /// the same way.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowDragDrop")]
        public System.Boolean AllowDragDrop { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowDragDropProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowDragDropProperty, value); } }
        /// <summary>
        /// Typed as a Nullable enum, so null is a legal value here and reaches SetValue unchanged.
        /// Code reading the getter must handle a result whose HasValue is false, unlike the Boolean
        /// switches around it.
        /// </summary>
        [Category("Options Filter"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowedGroupFilters")]
        public System.Nullable<DevExpress.Xpf.Editors.Filtering.AllowedGroupFilters> AllowedGroupFilters { get { return GetValue<System.Nullable<DevExpress.Xpf.Editors.Filtering.AllowedGroupFilters>>(DevExpress.Xpf.Grid.DataViewBase.AllowedGroupFiltersProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowedGroupFiltersProperty, value); } }
        /// <summary>
        /// A Boolean with its own identifier. This class does not connect it to ActiveEditor or
        /// IsEditing lower down, even though the names suggest a relationship; each wraps a
        /// separate DataViewBase property.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowEditing")]
        public System.Boolean AllowEditing { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowEditingProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowEditingProperty, value); } }
        /// <summary>
        /// Typed as DevExpress.Utils.DefaultBoolean rather than Boolean, so the value is an enum
        /// and can hold its Default member as well as True and False. Code testing this property
        /// must compare enum members rather than treat the result as a bool.
        /// </summary>
        [Category("Options Filter"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowFilterEditor")]
        public DevExpress.Utils.DefaultBoolean AllowFilterEditor { get { return GetValue<DevExpress.Utils.DefaultBoolean>(DevExpress.Xpf.Grid.DataViewBase.AllowFilterEditorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowFilterEditorProperty, value); } }
        /// <summary>
        /// Forwarded as a Boolean. Like every setter in this class, it does not read the current
        /// value first, so assigning the same value twice produces two SetValue calls.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowLeaveFocusOnTab")]
        public System.Boolean AllowLeaveFocusOnTab { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowLeaveFocusOnTabProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowLeaveFocusOnTabProperty, value); } }
        /// <summary>
        /// Boolean switch next to the validation members. Like every getter in this class, it
        /// passes typeof(DataViewBase) as the owner type.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowLeaveInvalidEditor")]
        public System.Boolean AllowLeaveInvalidEditor { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowLeaveInvalidEditorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowLeaveInvalidEditorProperty, value); } }
        /// <summary>
        /// Independent of AllowColumnMoving in this class: no member reads one property while
        /// setting the other, so disabling column moving here leaves this flag as it was.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowMoveColumnToDropArea")]
        public System.Boolean AllowMoveColumnToDropArea { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowMoveColumnToDropAreaProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowMoveColumnToDropAreaProperty, value); } }
        /// <summary>
        /// Browsable(false) hides it from property grids, EditorBrowsable Never keeps it out of
        /// code completion, and Obsolete flags every use with a message naming AllowColumnMoving.
        /// It still reads and writes its own AllowMovingProperty, so code that still uses it keeps
        /// compiling and working through this wrapper.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        Category("Options Behavior"),
        System.Obsolete("Instead use the AllowColumnMoving property."),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowMoving")]
        public System.Boolean AllowMoving { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowMovingProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowMovingProperty, value); } }
        /// <summary>
        /// An uncategorized drag member. This Boolean is passed through exactly as received.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowScrollingOnDrag")]
        public System.Boolean AllowScrollingOnDrag { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowScrollingOnDragProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowScrollingOnDragProperty, value); } }
        /// <summary>
        /// A Boolean stored under its own identifier. FocusedRowHandle and TopRowIndex are separate
        /// members, and this wrapper does nothing to keep them in step with it.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowScrollToFocusedRow")]
        public System.Boolean AllowScrollToFocusedRow { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowScrollToFocusedRowProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowScrollToFocusedRowProperty, value); } }
        /// <summary>
        /// Separate from both AllowSorting and AllowDragDrop in this class. Each of the three has
        /// its own identifier, so enabling sorted-data drag-drop here does not switch on either of
        /// the other two.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowSortedDataDragDrop")]
        public System.Boolean AllowSortedDataDragDrop { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowSortedDataDragDropProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowSortedDataDragDropProperty, value); } }
        /// <summary>
        /// ColumnSortClearMode and AutoScrollOnSorting are related by name only. Each forwards to
        /// its own DataViewBase identifier.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllowSorting")]
        public System.Boolean AllowSorting { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AllowSortingProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllowSortingProperty, value); } }
        /// <summary>
        /// An Int32 with no range check here. Negative numbers, zero or Int32.MaxValue all reach
        /// SetValue unchanged, so any limit on this delay is not enforced by this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AutoExpandDelayOnDrag")]
        public System.Int32 AutoExpandDelayOnDrag { get { return GetValue<System.Int32>(DevExpress.Xpf.Grid.DataViewBase.AutoExpandDelayOnDragProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AutoExpandDelayOnDragProperty, value); } }
        /// <summary>
        /// Stored apart from AutoExpandDelayOnDrag, so setting a delay does not turn this switch
        /// on, and turning it off does not clear the delay.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AutoExpandOnDrag")]
        public System.Boolean AutoExpandOnDrag { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AutoExpandOnDragProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AutoExpandOnDragProperty, value); } }
        /// <summary>
        /// A Boolean in the Options View category, forwarded the same way as the behaviour
        /// switches.
        /// </summary>
        [Category("Options View"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AutoScrollOnSorting")]
        public System.Boolean AutoScrollOnSorting { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.AutoScrollOnSortingProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AutoScrollOnSortingProperty, value); } }
        /// <summary>
        /// A System.Windows.Style reference. The setter accepts null and forwards it. The getter
        /// returns whatever reference GetValue yields; nothing here copies or seals the style.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"CellStyle")]
        public System.Windows.Style CellStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.CellStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.CellStyleProperty, value); } }
        /// <summary>
        /// CellTemplate and CellTemplateSelector are distinct members with distinct identifiers.
        /// This class does not choose between them, so both can be set at the same time.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"CellTemplate")]
        public System.Windows.DataTemplate CellTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.CellTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.CellTemplateProperty, value); } }
        /// <summary>
        /// Typed as a DataTemplateSelector, an object that picks templates, not a template. The
        /// getter returns the selector instance rather than a resolved template.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"CellTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector CellTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.Grid.DataViewBase.CellTemplateSelectorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.CellTemplateSelectorProperty, value); } }
        /// <summary>
        /// A DataTemplate reference, kept apart from CellTemplate so a tooltip template can be set
        /// without touching the cell's own template.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"CellToolTipTemplate")]
        public System.Windows.DataTemplate CellToolTipTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.CellToolTipTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.CellToolTipTemplateProperty, value); } }
        /// <summary>
        /// Obsolete, with a message that points to DataControlBase.ClipboardCopyMode, a member of
        /// another class. This class has no ClipboardCopyMode wrapper, so callers who move off this
        /// flag must set the replacement on the data control itself.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        Category("Options Copy"),
        System.Obsolete(@"Use the DataControlBase.ClipboardCopyMode property instead"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ClipboardCopyAllowed")]
        public System.Boolean ClipboardCopyAllowed { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ClipboardCopyAllowedProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ClipboardCopyAllowedProperty, value); } }
        /// <summary>
        /// The property has the same name as its type. Spelling the type fully qualified keeps the
        /// reference unambiguous inside the class, where the bare name ClipboardCopyOptions also
        /// refers to this property.
        /// </summary>
        [Category("Options Copy"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ClipboardCopyOptions")]
        public DevExpress.Xpf.Grid.ClipboardCopyOptions ClipboardCopyOptions { get { return GetValue<DevExpress.Xpf.Grid.ClipboardCopyOptions>(DevExpress.Xpf.Grid.DataViewBase.ClipboardCopyOptionsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ClipboardCopyOptionsProperty, value); } }
        /// <summary>
        /// Carries the same Obsolete message and the same hiding attributes as
        /// ClipboardCopyAllowed. It stays readable and writable through its own
        /// ClipboardCopyWithHeadersProperty.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        Category("Options Copy"),
        System.Obsolete(@"Use the DataControlBase.ClipboardCopyMode property instead"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ClipboardCopyWithHeaders")]
        public System.Boolean ClipboardCopyWithHeaders { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ClipboardCopyWithHeadersProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ClipboardCopyWithHeadersProperty, value); } }
        /// <summary>
        /// Another member whose name matches its enum type name, like ClipboardCopyOptions,
        /// ScrollingMode and WaitIndicatorType. This is why the full DevExpress.Xpf.Grid namespace
        /// is written out in the type argument.
        /// </summary>
        [Category("Conditional Formatting"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ClipboardMode")]
        public DevExpress.Xpf.Grid.ClipboardMode ClipboardMode { get { return GetValue<DevExpress.Xpf.Grid.ClipboardMode>(DevExpress.Xpf.Grid.DataViewBase.ClipboardModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ClipboardModeProperty, value); } }
        /// <summary>
        /// An enum stored under its own identifier. It affects how columns are shown in the column
        /// chooser, separately from the chooser's template and state members that follow.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnChooserColumnDisplayMode")]
        public DevExpress.Xpf.Grid.ColumnChooserColumnDisplayMode ColumnChooserColumnDisplayMode { get { return GetValue<DevExpress.Xpf.Grid.ColumnChooserColumnDisplayMode>(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserColumnDisplayModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserColumnDisplayModeProperty, value); } }
        /// <summary>
        /// Holds an IComparer&lt;ColumnBase&gt; object rather than a simple value. The instance
        /// assigned here is the one passed to SetValue, and null passes through as well.
        /// Browsable(false) keeps it out of property grids.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnChooserColumnsSortOrderComparer")]
        public System.Collections.Generic.IComparer<DevExpress.Xpf.Grid.ColumnBase> ColumnChooserColumnsSortOrderComparer { get { return GetValue<System.Collections.Generic.IComparer<DevExpress.Xpf.Grid.ColumnBase>>(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserColumnsSortOrderComparerProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserColumnsSortOrderComparerProperty, value); } }
        /// <summary>
        /// An IColumnChooserFactory from DevExpress.Xpf.Core, held by reference and hidden from
        /// property grids. Assigning a new factory replaces the reference; nothing here disposes of
        /// the previous one.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnChooserFactory")]
        public DevExpress.Xpf.Core.IColumnChooserFactory ColumnChooserFactory { get { return GetValue<DevExpress.Xpf.Core.IColumnChooserFactory>(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserFactoryProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserFactoryProperty, value); } }
        /// <summary>
        /// An IColumnChooserState interface reference, hidden from property grids. The getter
        /// returns the stored object itself, so changes made to it are seen by anyone else holding
        /// the same reference.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnChooserState")]
        public DevExpress.Xpf.Core.IColumnChooserState ColumnChooserState { get { return GetValue<DevExpress.Xpf.Core.IColumnChooserState>(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserStateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserStateProperty, value); } }
        /// <summary>
        /// One of three chooser template members, together with ExtendedColumnChooserTemplate and
        /// ActualColumnChooserTemplate. Each uses its own identifier, and this class does not
        /// derive the Actual value from the other two.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnChooserTemplate")]
        public System.Windows.Controls.ControlTemplate ColumnChooserTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserTemplateProperty, value); } }
        /// <summary>
        /// An enum from DevExpress.Xpf.Grid, passed through unchanged. Values outside the named
        /// members are not rejected here, because C# allows any underlying integer to be cast to
        /// the enum.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnFilterPopupMode")]
        public DevExpress.Xpf.Grid.ColumnFilterPopupMode ColumnFilterPopupMode { get { return GetValue<DevExpress.Xpf.Grid.ColumnFilterPopupMode>(DevExpress.Xpf.Grid.DataViewBase.ColumnFilterPopupModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnFilterPopupModeProperty, value); } }
        /// <summary>
        /// The column header group starts here. Content style, image style, templates, selectors,
        /// the tooltip template and the customization area template each wrap a separate
        /// DataViewBase identifier and can be set independently.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnHeaderContentStyle")]
        public System.Windows.Style ColumnHeaderContentStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderContentStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderContentStyleProperty, value); } }
        /// <summary>
        /// A DataTemplate paired with the selector on the next member. As with the cell pair, this
        /// class sets each one independently and does not arbitrate between them.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnHeaderCustomizationAreaTemplate")]
        public System.Windows.DataTemplate ColumnHeaderCustomizationAreaTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderCustomizationAreaTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderCustomizationAreaTemplateProperty, value); } }
        /// <summary>
        /// A selector counterpart to ColumnHeaderCustomizationAreaTemplate. The getter returns the
        /// selector object, not the template it would choose.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnHeaderCustomizationAreaTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ColumnHeaderCustomizationAreaTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderCustomizationAreaTemplateSelectorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderCustomizationAreaTemplateSelectorProperty, value); } }
        /// <summary>
        /// A DataTemplate for the header drag indicator. ColumnHeaderDragIndicatorSize near the end
        /// of the class is a separate Double member and is not updated by setting this template.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnHeaderDragIndicatorTemplate")]
        public System.Windows.DataTemplate ColumnHeaderDragIndicatorTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderDragIndicatorTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderDragIndicatorTemplateProperty, value); } }
        /// <summary>
        /// A Style reference aimed at header images, independent of ColumnHeaderContentStyle, so
        /// setting one leaves the other as it was.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnHeaderImageStyle")]
        public System.Windows.Style ColumnHeaderImageStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderImageStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderImageStyleProperty, value); } }
        /// <summary>
        /// Works alongside ColumnHeaderTemplateSelector just below. Both may hold values at once;
        /// this wrapper stores each under its own identifier.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnHeaderTemplate")]
        public System.Windows.DataTemplate ColumnHeaderTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderTemplateProperty, value); } }
        /// <summary>
        /// A DataTemplateSelector reference that reaches SetValue as given, including null.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnHeaderTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ColumnHeaderTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderTemplateSelectorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderTemplateSelectorProperty, value); } }
        /// <summary>
        /// A tooltip DataTemplate for headers, separate from CellToolTipTemplate, which wraps the
        /// cell tooltip identifier.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnHeaderToolTipTemplate")]
        public System.Windows.DataTemplate ColumnHeaderToolTipTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderToolTipTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderToolTipTemplateProperty, value); } }
        /// <summary>
        /// An enum stored under ColumnSortClearModeProperty. It is not linked here to AllowSorting,
        /// so it can be set even while sorting is switched off.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnSortClearMode")]
        public DevExpress.Xpf.Grid.ColumnSortClearMode ColumnSortClearMode { get { return GetValue<DevExpress.Xpf.Grid.ColumnSortClearMode>(DevExpress.Xpf.Grid.DataViewBase.ColumnSortClearModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnSortClearModeProperty, value); } }
        /// <summary>
        /// Typed as NavigatorButtonType. The property name and type name differ, so the name string
        /// in DXTypedStyleDescription follows the property, not the type.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"DataNavigatorButtons")]
        public DevExpress.Xpf.Grid.NavigatorButtonType DataNavigatorButtons { get { return GetValue<DevExpress.Xpf.Grid.NavigatorButtonType>(DevExpress.Xpf.Grid.DataViewBase.DataNavigatorButtonsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.DataNavigatorButtonsProperty, value); } }
        /// <summary>
        /// Typed as Object, so any value, whether a string, a number or a UI element, is accepted.
        /// The getter returns Object, and callers must cast or test the result themselves.
        /// </summary>
        [Category("Master-Detail"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"DetailHeaderContent")]
        public System.Object DetailHeaderContent { get { return GetValue<System.Object>(DevExpress.Xpf.Grid.DataViewBase.DetailHeaderContentProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.DetailHeaderContentProperty, value); } }
        /// <summary>
        /// An uncategorized drag template. ShowDragDropHint and ShowTargetInfoInDragDropHint
        /// further down are separate Booleans that this template does not switch on.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"DragDropHintTemplate")]
        public System.Windows.DataTemplate DragDropHintTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.DragDropHintTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.DragDropHintTemplateProperty, value); } }
        /// <summary>
        /// Another uncategorized DataTemplate reference used during drag operations, forwarded with
        /// no null check.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"DropMarkerTemplate")]
        public System.Windows.DataTemplate DropMarkerTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.DropMarkerTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.DropMarkerTemplateProperty, value); } }
        /// <summary>
        /// EditorButtonShowMode comes from DevExpress.Xpf.Grid, while EditorShowMode on the next
        /// member comes from DevExpress.Xpf.Core. Replacing either type needs care with the
        /// namespace.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"EditorButtonShowMode")]
        public DevExpress.Xpf.Grid.EditorButtonShowMode EditorButtonShowMode { get { return GetValue<DevExpress.Xpf.Grid.EditorButtonShowMode>(DevExpress.Xpf.Grid.DataViewBase.EditorButtonShowModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.EditorButtonShowModeProperty, value); } }
        /// <summary>
        /// The type lives in DevExpress.Xpf.Core, not the Grid namespace that most enum members
        /// here use. The identifier and owner type are still DataViewBase.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"EditorShowMode")]
        public DevExpress.Xpf.Core.EditorShowMode EditorShowMode { get { return GetValue<DevExpress.Xpf.Core.EditorShowMode>(DevExpress.Xpf.Grid.DataViewBase.EditorShowModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.EditorShowModeProperty, value); } }
        /// <summary>
        /// A Boolean forwarded like the others. Its attributes group it under Options Copy.
        /// </summary>
        [Category("Options Copy"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"EnableImmediatePosting")]
        public System.Boolean EnableImmediatePosting { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.EnableImmediatePostingProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.EnableImmediatePostingProperty, value); } }
        /// <summary>
        /// A Boolean appearance switch. It is not tied to ShowSelectionRectangle or
        /// FadeSelectionOnLostFocus in this class.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"EnableSelectedRowAppearance")]
        public System.Boolean EnableSelectedRowAppearance { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.EnableSelectedRowAppearanceProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.EnableSelectedRowAppearanceProperty, value); } }
        /// <summary>
        /// A Boolean behaviour switch that this class passes through without any interaction with
        /// NavigationStyle.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"EnterMoveNextColumn")]
        public System.Boolean EnterMoveNextColumn { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.EnterMoveNextColumnProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.EnterMoveNextColumnProperty, value); } }
        /// <summary>
        /// An uncategorized enum. HasErrors, HasValidationError and ValidationError near the end of
        /// the class wrap their own identifiers and are not derived from this value here.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ErrorsWatchMode")]
        public DevExpress.Xpf.Grid.ErrorsWatchMode ErrorsWatchMode { get { return GetValue<DevExpress.Xpf.Grid.ErrorsWatchMode>(DevExpress.Xpf.Grid.DataViewBase.ErrorsWatchModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ErrorsWatchModeProperty, value); } }
        /// <summary>
        /// A ControlTemplate separate from ColumnChooserTemplate. Assigning it leaves
        /// ColumnChooserTemplate and ActualColumnChooserTemplate unchanged in this class.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ExtendedColumnChooserTemplate")]
        public System.Windows.Controls.ControlTemplate ExtendedColumnChooserTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Grid.DataViewBase.ExtendedColumnChooserTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ExtendedColumnChooserTemplateProperty, value); } }
        /// <summary>
        /// The configurable counterpart of ActualFadeSelectionOnLostFocus further down. The two use
        /// different identifiers, and this wrapper does not copy one into the other.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FadeSelectionOnLostFocus")]
        public System.Boolean FadeSelectionOnLostFocus { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.FadeSelectionOnLostFocusProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FadeSelectionOnLostFocusProperty, value); } }
        /// <summary>
        /// A Boolean in the Options Filter category, passed to its own identifier without any
        /// dependence on AllowFilterEditor.
        /// </summary>
        [Category("Options Filter"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FilterEditorShowOperandTypeIcon")]
        public System.Boolean FilterEditorShowOperandTypeIcon { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.FilterEditorShowOperandTypeIconProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FilterEditorShowOperandTypeIconProperty, value); } }
        /// <summary>
        /// An Int32 delay with no bounds check here: zero, negative values or very large values all
        /// reach SetValue unchanged.
        /// </summary>
        [Category("Options Filter"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FilterRowDelay")]
        public System.Int32 FilterRowDelay { get { return GetValue<System.Int32>(DevExpress.Xpf.Grid.DataViewBase.FilterRowDelayProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FilterRowDelayProperty, value); } }
        /// <summary>
        /// A Style reference for the fixed total summary area. It is distinct from
        /// TotalSummaryElementStyle and PrintFixedTotalSummaryStyle, which wrap their own
        /// identifiers.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FixedTotalSummaryElementStyle")]
        public System.Windows.Style FixedTotalSummaryElementStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.FixedTotalSummaryElementStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FixedTotalSummaryElementStyleProperty, value); } }
        /// <summary>
        /// A ControlTemplate reference for the focused cell border. ShowFocusedRectangle further
        /// down is a separate Boolean, and setting this template does not turn it on.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FocusedCellBorderTemplate")]
        public System.Windows.Controls.ControlTemplate FocusedCellBorderTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Grid.DataViewBase.FocusedCellBorderTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FocusedCellBorderTemplateProperty, value); } }
        /// <summary>
        /// A ControlTemplate for group rows, kept apart from FocusedCellBorderTemplate so the two
        /// borders can differ.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FocusedGroupRowBorderTemplate")]
        public System.Windows.Controls.ControlTemplate FocusedGroupRowBorderTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Grid.DataViewBase.FocusedGroupRowBorderTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FocusedGroupRowBorderTemplateProperty, value); } }
        /// <summary>
        /// Obsolete, with a message that points to DataControlBase.SelectedItem and CurrentItem,
        /// and hidden from grids and code completion. Because it is typed as Object, any row object
        /// can be passed, and callers must cast what the getter returns.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        Category("Data"),
        System.Obsolete(@"Use the DataControlBase.SelectedItem/DataControlBase.CurrentItem property instead"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FocusedRow")]
        public System.Object FocusedRow { get { return GetValue<System.Object>(DevExpress.Xpf.Grid.DataViewBase.FocusedRowProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FocusedRowProperty, value); } }
        /// <summary>
        /// An Int32 handle hidden from property grids, with no range check here, so negative
        /// numbers pass straight through. RowHandle lower down is typed as
        /// DevExpress.Xpf.Data.RowHandle and wraps a different identifier.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FocusedRowHandle")]
        public System.Int32 FocusedRowHandle { get { return GetValue<System.Int32>(DevExpress.Xpf.Grid.DataViewBase.FocusedRowHandleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FocusedRowHandleProperty, value); } }
        /// <summary>
        /// A DataTemplate for the on-screen footer. The printed footers use PrintFooterTemplate and
        /// PrintFixedFooterTemplate, which are separate members.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FooterTemplate")]
        public System.Windows.DataTemplate FooterTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.FooterTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FooterTemplateProperty, value); } }
        /// <summary>
        /// An Object value, so text, numbers or elements are all accepted. HeaderTemplate and
        /// HeaderHorizontalAlignment are stored separately.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"Header")]
        public System.Object Header { get { return GetValue<System.Object>(DevExpress.Xpf.Grid.DataViewBase.HeaderProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.HeaderProperty, value); } }
        /// <summary>
        /// Uses the WPF HorizontalAlignment enum, whose members include Stretch as well as Left,
        /// Center and Right. The value is forwarded unchanged.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"HeaderHorizontalAlignment")]
        public System.Windows.HorizontalAlignment HeaderHorizontalAlignment { get { return GetValue<System.Windows.HorizontalAlignment>(DevExpress.Xpf.Grid.DataViewBase.HeaderHorizontalAlignmentProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.HeaderHorizontalAlignmentProperty, value); } }
        /// <summary>
        /// A DevExpress.Xpf.Grid enum that passes through the same way as the other enum members.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"HeaderPosition")]
        public DevExpress.Xpf.Grid.HeaderPosition HeaderPosition { get { return GetValue<DevExpress.Xpf.Grid.HeaderPosition>(DevExpress.Xpf.Grid.DataViewBase.HeaderPositionProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.HeaderPositionProperty, value); } }
        /// <summary>
        /// A DataTemplate for the view header. It is independent of the Header content stored on
        /// its own identifier.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"HeaderTemplate")]
        public System.Windows.DataTemplate HeaderTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.HeaderTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.HeaderTemplateProperty, value); } }
        /// <summary>
        /// A Boolean stored under its own identifier. No row position logic runs in this wrapper.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ImmediateUpdateRowPosition")]
        public System.Boolean ImmediateUpdateRowPosition { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ImmediateUpdateRowPositionProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ImmediateUpdateRowPositionProperty, value); } }
        /// <summary>
        /// A Nullable Int32, so null is a value distinct from 0. A caller that assigns null passes
        /// null to SetValue, and the getter may return a value whose HasValue is false.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IncrementalSearchClearDelay")]
        public System.Nullable<System.Int32> IncrementalSearchClearDelay { get { return GetValue<System.Nullable<System.Int32>>(DevExpress.Xpf.Grid.DataViewBase.IncrementalSearchClearDelayProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IncrementalSearchClearDelayProperty, value); } }
        /// <summary>
        /// An enum stored separately from UseOnlyCurrentColumnInIncrementalSearch and
        /// IncrementalSearchClearDelay. Each of the three is set through its own identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IncrementalSearchMode")]
        public DevExpress.Xpf.Grid.IncrementalSearchMode IncrementalSearchMode { get { return GetValue<DevExpress.Xpf.Grid.IncrementalSearchMode>(DevExpress.Xpf.Grid.DataViewBase.IncrementalSearchModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IncrementalSearchModeProperty, value); } }
        /// <summary>
        /// A Boolean hidden from property grids by Browsable(false). It is stored apart from the
        /// column chooser template and state members.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsColumnChooserVisible")]
        public System.Boolean IsColumnChooserVisible { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsColumnChooserVisibleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsColumnChooserVisibleProperty, value); } }
        /// <summary>
        /// The first of three menu switches (column, row cell and total summary). Each forwards to
        /// a different identifier, so enabling one does not enable the others.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsColumnMenuEnabled")]
        public System.Boolean IsColumnMenuEnabled { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsColumnMenuEnabledProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsColumnMenuEnabledProperty, value); } }
        /// <summary>
        /// A Boolean scrolling switch. ScrollingMode and ScrollStep are separate members.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsDeferredScrolling")]
        public System.Boolean IsDeferredScrolling { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsDeferredScrollingProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsDeferredScrollingProperty, value); } }
        /// <summary>
        /// The row cell menu switch, stored independently of IsColumnMenuEnabled.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsRowCellMenuEnabled")]
        public System.Boolean IsRowCellMenuEnabled { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsRowCellMenuEnabledProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsRowCellMenuEnabledProperty, value); } }
        /// <summary>
        /// A Boolean placed under the Appearance category by its attribute. Its value is forwarded
        /// like the behaviour switches.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsSynchronizedWithCurrentItem")]
        public System.Boolean IsSynchronizedWithCurrentItem { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsSynchronizedWithCurrentItemProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsSynchronizedWithCurrentItemProperty, value); } }
        /// <summary>
        /// The total summary menu switch. ShowTotalSummary is a different member with its own
        /// identifier.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsTotalSummaryMenuEnabled")]
        public System.Boolean IsTotalSummaryMenuEnabled { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsTotalSummaryMenuEnabledProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsTotalSummaryMenuEnabledProperty, value); } }
        /// <summary>
        /// An enum forwarded without validation. Unnamed underlying values are accepted, because C#
        /// allows casting any integer to an enum.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ItemsSourceErrorInfoShowMode")]
        public DevExpress.Xpf.Grid.ItemsSourceErrorInfoShowMode ItemsSourceErrorInfoShowMode { get { return GetValue<DevExpress.Xpf.Grid.ItemsSourceErrorInfoShowMode>(DevExpress.Xpf.Grid.DataViewBase.ItemsSourceErrorInfoShowModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ItemsSourceErrorInfoShowModeProperty, value); } }
        /// <summary>
        /// The property is named NavigationStyle but typed as GridViewNavigationStyle. The
        /// attribute string follows the property name, which is the rule in every member here.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"NavigationStyle")]
        public DevExpress.Xpf.Grid.GridViewNavigationStyle NavigationStyle { get { return GetValue<DevExpress.Xpf.Grid.GridViewNavigationStyle>(DevExpress.Xpf.Grid.DataViewBase.NavigationStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.NavigationStyleProperty, value); } }
        /// <summary>
        /// The print group starts here. Print styles and templates are separate from their
        /// on-screen counterparts such as CellStyle and FooterTemplate, so setting a screen style
        /// does not change the printed one.
        /// </summary>
        [Category("Appearance Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintCellStyle")]
        public System.Windows.Style PrintCellStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.PrintCellStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintCellStyleProperty, value); } }
        /// <summary>
        /// A DataTemplate for the fixed footer in print output, distinct from PrintFooterTemplate
        /// below.
        /// </summary>
        [Category("Appearance Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintFixedFooterTemplate")]
        public System.Windows.DataTemplate PrintFixedFooterTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.PrintFixedFooterTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintFixedFooterTemplateProperty, value); } }
        /// <summary>
        /// A Boolean for print output. ShowFixedTotalSummary is a separate on-screen member, and
        /// neither affects the other through this class.
        /// </summary>
        [Category("Options Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintFixedTotalSummary")]
        public System.Boolean PrintFixedTotalSummary { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.PrintFixedTotalSummaryProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintFixedTotalSummaryProperty, value); } }
        /// <summary>
        /// A Style for the printed fixed total summary, independent of
        /// FixedTotalSummaryElementStyle used on screen.
        /// </summary>
        [Category("Appearance Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintFixedTotalSummaryStyle")]
        public System.Windows.Style PrintFixedTotalSummaryStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.PrintFixedTotalSummaryStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintFixedTotalSummaryStyleProperty, value); } }
        /// <summary>
        /// A printed footer DataTemplate, separate from PrintFixedFooterTemplate.
        /// </summary>
        [Category("Appearance Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintFooterTemplate")]
        public System.Windows.DataTemplate PrintFooterTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.PrintFooterTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintFooterTemplateProperty, value); } }
        /// <summary>
        /// A DataTemplate for the printed header. It does not read HeaderTemplate, which is a
        /// separate on-screen member.
        /// </summary>
        [Category("Appearance Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintHeaderTemplate")]
        public System.Windows.DataTemplate PrintHeaderTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.PrintHeaderTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintHeaderTemplateProperty, value); } }
        /// <summary>
        /// A Style reference for row indents in print output, passed to SetValue as given.
        /// </summary>
        [Category("Appearance Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintRowIndentStyle")]
        public System.Windows.Style PrintRowIndentStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.PrintRowIndentStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintRowIndentStyleProperty, value); } }
        /// <summary>
        /// A print-only Boolean. Selection members elsewhere in the class are not consulted when it
        /// is set.
        /// </summary>
        [Category("Options Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintSelectedRowsOnly")]
        public System.Boolean PrintSelectedRowsOnly { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.PrintSelectedRowsOnlyProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintSelectedRowsOnlyProperty, value); } }
        /// <summary>
        /// A print counterpart of ShowTotalSummary, stored under a separate identifier.
        /// </summary>
        [Category("Options Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintTotalSummary")]
        public System.Boolean PrintTotalSummary { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.PrintTotalSummaryProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintTotalSummaryProperty, value); } }
        /// <summary>
        /// A Style for printed total summaries, independent of TotalSummaryElementStyle and
        /// TotalSummaryContentStyle.
        /// </summary>
        [Category("Appearance Print"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"PrintTotalSummaryStyle")]
        public System.Windows.Style PrintTotalSummaryStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.PrintTotalSummaryStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.PrintTotalSummaryStyleProperty, value); } }
        /// <summary>
        /// An enum value that does not change RowOpacityAnimationDuration, which is stored on its
        /// own.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"RowAnimationKind")]
        public DevExpress.Xpf.Grid.RowAnimationKind RowAnimationKind { get { return GetValue<DevExpress.Xpf.Grid.RowAnimationKind>(DevExpress.Xpf.Grid.DataViewBase.RowAnimationKindProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.RowAnimationKindProperty, value); } }
        /// <summary>
        /// Typed as System.Windows.Duration, which can be Automatic or Forever as well as a
        /// TimeSpan. All of these reach SetValue unchanged.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"RowOpacityAnimationDuration")]
        public System.Windows.Duration RowOpacityAnimationDuration { get { return GetValue<System.Windows.Duration>(DevExpress.Xpf.Grid.DataViewBase.RowOpacityAnimationDurationProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.RowOpacityAnimationDurationProperty, value); } }
        /// <summary>
        /// Holds a GridRuntimeStringCollection object by reference. Assigning replaces the whole
        /// collection, while the getter returns the stored collection itself, so edits made to it
        /// are shared with other holders of that reference.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"RuntimeLocalizationStrings")]
        public DevExpress.Xpf.Grid.GridRuntimeStringCollection RuntimeLocalizationStrings { get { return GetValue<DevExpress.Xpf.Grid.GridRuntimeStringCollection>(DevExpress.Xpf.Grid.DataViewBase.RuntimeLocalizationStringsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.RuntimeLocalizationStringsProperty, value); } }
        /// <summary>
        /// An enum whose type name matches the property name, spelled fully qualified for that
        /// reason. It is separate from IsDeferredScrolling and ScrollStep.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ScrollingMode")]
        public DevExpress.Xpf.Grid.ScrollingMode ScrollingMode { get { return GetValue<DevExpress.Xpf.Grid.ScrollingMode>(DevExpress.Xpf.Grid.DataViewBase.ScrollingModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ScrollingModeProperty, value); } }
        /// <summary>
        /// An Int32 step with no lower or upper bound enforced here, so 0 or negative steps pass
        /// through unchanged.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ScrollStep")]
        public System.Int32 ScrollStep { get { return GetValue<System.Int32>(DevExpress.Xpf.Grid.DataViewBase.ScrollStepProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ScrollStepProperty, value); } }
        /// <summary>
        /// The search panel group starts here. SearchColumns is a String, and null or empty strings
        /// are forwarded as given without parsing in this class.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchColumns")]
        public System.String SearchColumns { get { return GetValue<System.String>(DevExpress.Xpf.Grid.DataViewBase.SearchColumnsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchColumnsProperty, value); } }
        /// <summary>
        /// Holds a SearchControl element reference and is hidden from property grids. Assigning a
        /// new control replaces the stored reference; nothing here detaches the previous one.
        /// </summary>
        [Browsable(false),
        Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchControl")]
        public DevExpress.Xpf.Editors.SearchControl SearchControl { get { return GetValue<DevExpress.Xpf.Editors.SearchControl>(DevExpress.Xpf.Grid.DataViewBase.SearchControlProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchControlProperty, value); } }
        /// <summary>
        /// An Int32 delay, unchecked here in the same way as FilterRowDelay.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchDelay")]
        public System.Int32 SearchDelay { get { return GetValue<System.Int32>(DevExpress.Xpf.Grid.DataViewBase.SearchDelayProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchDelayProperty, value); } }
        /// <summary>
        /// A Boolean that is stored independently of SearchPanelHighlightResults and
        /// SearchPanelFindMode.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchPanelAllowFilter")]
        public System.Boolean SearchPanelAllowFilter { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.SearchPanelAllowFilterProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchPanelAllowFilterProperty, value); } }
        /// <summary>
        /// A Boolean that is not linked in this class to ShowSearchPanelCloseButton, even though
        /// the names suggest closing.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchPanelClearOnClose")]
        public System.Boolean SearchPanelClearOnClose { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.SearchPanelClearOnCloseProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchPanelClearOnCloseProperty, value); } }
        /// <summary>
        /// Typed as CriteriaOperatorType from DevExpress.Xpf.Editors, whereas most search panel
        /// enums here come from the grid namespace.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchPanelCriteriaOperatorType")]
        public DevExpress.Xpf.Editors.CriteriaOperatorType SearchPanelCriteriaOperatorType { get { return GetValue<DevExpress.Xpf.Editors.CriteriaOperatorType>(DevExpress.Xpf.Grid.DataViewBase.SearchPanelCriteriaOperatorTypeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchPanelCriteriaOperatorTypeProperty, value); } }
        /// <summary>
        /// Typed as FilterCondition from DevExpress.Data.Filtering, a different namespace from the
        /// other search enums. The value is forwarded unchanged.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchPanelFindFilter")]
        public DevExpress.Data.Filtering.FilterCondition SearchPanelFindFilter { get { return GetValue<DevExpress.Data.Filtering.FilterCondition>(DevExpress.Xpf.Grid.DataViewBase.SearchPanelFindFilterProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchPanelFindFilterProperty, value); } }
        /// <summary>
        /// A FindMode enum from DevExpress.Xpf.Editors that passes through without checks.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchPanelFindMode")]
        public DevExpress.Xpf.Editors.FindMode SearchPanelFindMode { get { return GetValue<DevExpress.Xpf.Editors.FindMode>(DevExpress.Xpf.Grid.DataViewBase.SearchPanelFindModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchPanelFindModeProperty, value); } }
        /// <summary>
        /// A Boolean stored under its own identifier, with no dependence on SearchString.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchPanelHighlightResults")]
        public System.Boolean SearchPanelHighlightResults { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.SearchPanelHighlightResultsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchPanelHighlightResultsProperty, value); } }
        /// <summary>
        /// The WPF HorizontalAlignment enum applied to the search panel. It is separate from
        /// HeaderHorizontalAlignment.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchPanelHorizontalAlignment")]
        public System.Windows.HorizontalAlignment SearchPanelHorizontalAlignment { get { return GetValue<System.Windows.HorizontalAlignment>(DevExpress.Xpf.Grid.DataViewBase.SearchPanelHorizontalAlignmentProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchPanelHorizontalAlignmentProperty, value); } }
        /// <summary>
        /// A Nullable Boolean, so it has three states: true, false and null. The setter forwards
        /// null as is, and the getter may return a value whose HasValue is false.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchPanelImmediateMRUPopup")]
        public System.Nullable<System.Boolean> SearchPanelImmediateMRUPopup { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Grid.DataViewBase.SearchPanelImmediateMRUPopupProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchPanelImmediateMRUPopupProperty, value); } }
        /// <summary>
        /// A String shown when the search box is empty. Null and an empty string are passed through
        /// without being changed into one another.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchPanelNullText")]
        public System.String SearchPanelNullText { get { return GetValue<System.String>(DevExpress.Xpf.Grid.DataViewBase.SearchPanelNullTextProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchPanelNullTextProperty, value); } }
        /// <summary>
        /// A String stored under SearchStringProperty. Nothing here trims or validates the text
        /// before passing it on.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SearchString")]
        public System.String SearchString { get { return GetValue<System.String>(DevExpress.Xpf.Grid.DataViewBase.SearchStringProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SearchStringProperty, value); } }
        /// <summary>
        /// Obsolete, with a message pointing to DataControlBase.SelectedItems, and hidden from
        /// designers and code completion. It is typed as the non-generic IList, so items come back
        /// as Object.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        Category("Options Selection"),
        System.Obsolete(@"Use the DataControlBase.SelectedItems property instead"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SelectedRowsSource")]
        public System.Collections.IList SelectedRowsSource { get { return GetValue<System.Collections.IList>(DevExpress.Xpf.Grid.DataViewBase.SelectedRowsSourceProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SelectedRowsSourceProperty, value); } }
        /// <summary>
        /// A Style reference that is independent of ShowSelectionRectangle, so setting a style does
        /// not make the rectangle visible.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SelectionRectangleStyle")]
        public System.Windows.Style SelectionRectangleStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.SelectionRectangleStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SelectionRectangleStyleProperty, value); } }
        /// <summary>
        /// A Boolean in Options View. Setting it through this class does not change the header
        /// templates or styles above.
        /// </summary>
        [Category("Options View"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowColumnHeaders")]
        public System.Boolean ShowColumnHeaders { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowColumnHeadersProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowColumnHeadersProperty, value); } }
        /// <summary>
        /// The Boolean that goes with DragDropHintTemplate. It is uncategorized and stored
        /// separately from ShowTargetInfoInDragDropHint.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowDragDropHint")]
        public System.Boolean ShowDragDropHint { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowDragDropHintProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowDragDropHintProperty, value); } }
        /// <summary>
        /// The configurable enum, whose counterpart ActualShowFilterPanel is a different member;
        /// this wrapper does not compute one from the other.
        /// </summary>
        [Category("Options View"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowFilterPanelMode")]
        public DevExpress.Xpf.Grid.ShowFilterPanelMode ShowFilterPanelMode { get { return GetValue<DevExpress.Xpf.Grid.ShowFilterPanelMode>(DevExpress.Xpf.Grid.DataViewBase.ShowFilterPanelModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowFilterPanelModeProperty, value); } }
        /// <summary>
        /// An on-screen Boolean, separate from PrintFixedTotalSummary.
        /// </summary>
        [Category("Options View"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowFixedTotalSummary")]
        public System.Boolean ShowFixedTotalSummary { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowFixedTotalSummaryProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowFixedTotalSummaryProperty, value); } }
        /// <summary>
        /// A Boolean that is not connected here to FocusedCellBorderTemplate or
        /// FocusedGroupRowBorderTemplate.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowFocusedRectangle")]
        public System.Boolean ShowFocusedRectangle { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowFocusedRectangleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowFocusedRectangleProperty, value); } }
        /// <summary>
        /// One of several search panel button switches (close, find, MRU and navigation). Each has
        /// its own identifier.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowSearchPanelCloseButton")]
        public System.Boolean ShowSearchPanelCloseButton { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelCloseButtonProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelCloseButtonProperty, value); } }
        /// <summary>
        /// A Boolean for the find button, forwarded unchanged.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowSearchPanelFindButton")]
        public System.Boolean ShowSearchPanelFindButton { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelFindButtonProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelFindButtonProperty, value); } }
        /// <summary>
        /// An enum whose counterpart ActualShowSearchPanel is a separate Boolean member. Neither is
        /// derived from the other in this class.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowSearchPanelMode")]
        public DevExpress.Xpf.Grid.ShowSearchPanelMode ShowSearchPanelMode { get { return GetValue<DevExpress.Xpf.Grid.ShowSearchPanelMode>(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelModeProperty, value); } }
        /// <summary>
        /// A Boolean for the MRU button. It is independent of SearchPanelImmediateMRUPopup, which
        /// is a Nullable Boolean.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowSearchPanelMRUButton")]
        public System.Boolean ShowSearchPanelMRUButton { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelMRUButtonProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelMRUButtonProperty, value); } }
        /// <summary>
        /// The configurable navigation-button switch. ActualShowSearchPanelNavigationButtons lower
        /// down wraps a different identifier.
        /// </summary>
        [Category("Search Panel"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowSearchPanelNavigationButtons")]
        public System.Boolean ShowSearchPanelNavigationButtons { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelNavigationButtonsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowSearchPanelNavigationButtonsProperty, value); } }
        /// <summary>
        /// A Boolean that is stored apart from SelectionRectangleStyle.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowSelectionRectangle")]
        public System.Boolean ShowSelectionRectangle { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowSelectionRectangleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowSelectionRectangleProperty, value); } }
        /// <summary>
        /// An uncategorized Boolean. It is stored separately from ShowDragDropHint, so turning it
        /// on does not by itself turn on the hint.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowTargetInfoInDragDropHint")]
        public System.Boolean ShowTargetInfoInDragDropHint { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowTargetInfoInDragDropHintProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowTargetInfoInDragDropHintProperty, value); } }
        /// <summary>
        /// An on-screen Boolean, separate from PrintTotalSummary and IsTotalSummaryMenuEnabled.
        /// </summary>
        [Category("Options View"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowTotalSummary")]
        public System.Boolean ShowTotalSummary { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowTotalSummaryProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowTotalSummaryProperty, value); } }
        /// <summary>
        /// A Boolean sitting beside AllowCommitOnValidationAttributeError. Each forwards to its own
        /// identifier.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowValidationAttributeErrors")]
        public System.Boolean ShowValidationAttributeErrors { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowValidationAttributeErrorsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowValidationAttributeErrorsProperty, value); } }
        /// <summary>
        /// A Boolean in Options View, passed through unchanged like the other view switches.
        /// </summary>
        [Category("Options View"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"SummariesIgnoreNullValues")]
        public System.Boolean SummariesIgnoreNullValues { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.SummariesIgnoreNullValuesProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.SummariesIgnoreNullValuesProperty, value); } }
        /// <summary>
        /// An Int32 hidden from property grids, with no range check, so a negative index reaches
        /// SetValue unchanged.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"TopRowIndex")]
        public System.Int32 TopRowIndex { get { return GetValue<System.Int32>(DevExpress.Xpf.Grid.DataViewBase.TopRowIndexProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.TopRowIndexProperty, value); } }
        /// <summary>
        /// A Style for summary content, kept apart from TotalSummaryElementStyle so the two can be
        /// set independently.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"TotalSummaryContentStyle")]
        public System.Windows.Style TotalSummaryContentStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.TotalSummaryContentStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.TotalSummaryContentStyleProperty, value); } }
        /// <summary>
        /// A Style for summary elements, independent of FixedTotalSummaryElementStyle.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"TotalSummaryElementStyle")]
        public System.Windows.Style TotalSummaryElementStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.TotalSummaryElementStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.TotalSummaryElementStyleProperty, value); } }
        /// <summary>
        /// A DataTemplate paired with TotalSummaryItemTemplateSelector below. Both can be set at
        /// once.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"TotalSummaryItemTemplate")]
        public System.Windows.DataTemplate TotalSummaryItemTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DataViewBase.TotalSummaryItemTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.TotalSummaryItemTemplateProperty, value); } }
        /// <summary>
        /// The configurable selector. ActualTotalSummaryItemTemplateSelector near the end of the
        /// class wraps a separate identifier and is not computed here.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"TotalSummaryItemTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector TotalSummaryItemTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.Grid.DataViewBase.TotalSummaryItemTemplateSelectorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.TotalSummaryItemTemplateSelectorProperty, value); } }
        /// <summary>
        /// A Double with no check, so negative numbers, NaN or infinity pass to SetValue unchanged.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"TouchScrollThreshold")]
        public System.Double TouchScrollThreshold { get { return GetValue<System.Double>(DevExpress.Xpf.Grid.DataViewBase.TouchScrollThresholdProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.TouchScrollThresholdProperty, value); } }
        /// <summary>
        /// A Boolean scrolling switch, independent of WheelScrollLines and ScrollStep.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"UseExtendedMouseScrolling")]
        public System.Boolean UseExtendedMouseScrolling { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.UseExtendedMouseScrollingProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.UseExtendedMouseScrollingProperty, value); } }
        /// <summary>
        /// An uncategorized Boolean that does not consult IncrementalSearchMode in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"UseOnlyCurrentColumnInIncrementalSearch")]
        public System.Boolean UseOnlyCurrentColumnInIncrementalSearch { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.UseOnlyCurrentColumnInIncrementalSearchProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.UseOnlyCurrentColumnInIncrementalSearchProperty, value); } }
        /// <summary>
        /// A Boolean validation switch stored under its own identifier. It does not change
        /// HasErrors or ValidationError through this wrapper.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ValidatesOnNotifyDataErrors")]
        public System.Boolean ValidatesOnNotifyDataErrors { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ValidatesOnNotifyDataErrorsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ValidatesOnNotifyDataErrorsProperty, value); } }
        /// <summary>
        /// A Style reference for the wait indicator. IsWaitIndicatorVisible and WaitIndicatorType
        /// are separate members.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"WaitIndicatorStyle")]
        public System.Windows.Style WaitIndicatorStyle { get { return GetValue<System.Windows.Style>(DevExpress.Xpf.Grid.DataViewBase.WaitIndicatorStyleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.WaitIndicatorStyleProperty, value); } }
        /// <summary>
        /// An enum whose name matches the property name, so the type is written fully qualified.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"WaitIndicatorType")]
        public DevExpress.Xpf.Grid.WaitIndicatorType WaitIndicatorType { get { return GetValue<DevExpress.Xpf.Grid.WaitIndicatorType>(DevExpress.Xpf.Grid.DataViewBase.WaitIndicatorTypeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.WaitIndicatorTypeProperty, value); } }
        /// <summary>
        /// A Double, so fractional line counts such as 1.5 are representable. No bounds check is
        /// made before SetValue.
        /// </summary>
        [Category("Options Behavior"),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"WheelScrollLines")]
        public System.Double WheelScrollLines { get { return GetValue<System.Double>(DevExpress.Xpf.Grid.DataViewBase.WheelScrollLinesProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.WheelScrollLinesProperty, value); } }
        /// <summary>
        /// An uncategorized Double. It is stored apart from ColumnHeaderDragIndicatorTemplate, so
        /// changing the size leaves the template as it was.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnHeaderDragIndicatorSize")]
        public System.Double ColumnHeaderDragIndicatorSize { get { return GetValue<System.Double>(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderDragIndicatorSizeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnHeaderDragIndicatorSizeProperty, value); } }
        /// <summary>
        /// Hidden from property grids and from code completion. It wraps IsFocusedCellProperty with
        /// the same pass-through accessors as the public options.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsFocusedCell")]
        public System.Boolean IsFocusedCell { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsFocusedCellProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsFocusedCellProperty, value); } }
        /// <summary>
        /// Hidden like IsFocusedCell. It is stored under its own identifier rather than being
        /// derived here from FocusedRowHandle or FocusedRow.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsFocusedRow")]
        public System.Boolean IsFocusedRow { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsFocusedRowProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsFocusedRowProperty, value); } }
        /// <summary>
        /// Typed as DevExpress.Xpf.Data.RowHandle, not Int32, so it cannot be assigned from
        /// FocusedRowHandle without a conversion that this class does not supply.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"RowHandle")]
        public DevExpress.Xpf.Data.RowHandle RowHandle { get { return GetValue<DevExpress.Xpf.Data.RowHandle>(DevExpress.Xpf.Grid.DataViewBase.RowHandleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.RowHandleProperty, value); } }
        /// <summary>
        /// A BaseEdit reference from DevExpress.Xpf.Editors. The getter returns the stored editor
        /// instance, and null passes through the setter.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ActiveEditor")]
        public DevExpress.Xpf.Editors.BaseEdit ActiveEditor { get { return GetValue<DevExpress.Xpf.Editors.BaseEdit>(DevExpress.Xpf.Grid.DataViewBase.ActiveEditorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ActiveEditorProperty, value); } }
        /// <summary>
        /// One of the Actual-prefixed members. Like the others, it wraps a separate identifier, and
        /// this class does not compute it from ColumnChooserTemplate or
        /// ExtendedColumnChooserTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ActualColumnChooserTemplate")]
        public System.Windows.Controls.ControlTemplate ActualColumnChooserTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Grid.DataViewBase.ActualColumnChooserTemplateProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ActualColumnChooserTemplateProperty, value); } }
        /// <summary>
        /// A Boolean kept under its own identifier rather than read from FadeSelectionOnLostFocus.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ActualFadeSelectionOnLostFocus")]
        public System.Boolean ActualFadeSelectionOnLostFocus { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ActualFadeSelectionOnLostFocusProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ActualFadeSelectionOnLostFocusProperty, value); } }
        /// <summary>
        /// An Actual-prefixed Boolean that carries an Appearance category, unlike most of its
        /// Actual neighbours.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ActualShowCompactPanel")]
        public System.Boolean ActualShowCompactPanel { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ActualShowCompactPanelProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ActualShowCompactPanelProperty, value); } }
        /// <summary>
        /// This Boolean is stored independently of ShowFilterPanelMode, which is an enum on another
        /// identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ActualShowFilterPanel")]
        public System.Boolean ActualShowFilterPanel { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ActualShowFilterPanelProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ActualShowFilterPanelProperty, value); } }
        /// <summary>
        /// An Actual-prefixed Boolean with no configurable counterpart in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ActualShowPager")]
        public System.Boolean ActualShowPager { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ActualShowPagerProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ActualShowPagerProperty, value); } }
        /// <summary>
        /// A Boolean, separate from the ShowSearchPanelMode enum.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ActualShowSearchPanel")]
        public System.Boolean ActualShowSearchPanel { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ActualShowSearchPanelProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ActualShowSearchPanelProperty, value); } }
        /// <summary>
        /// Hidden from property grids and code completion. It is stored apart from
        /// ShowSearchPanelNavigationButtons.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ActualShowSearchPanelNavigationButtons")]
        public System.Boolean ActualShowSearchPanelNavigationButtons { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ActualShowSearchPanelNavigationButtonsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ActualShowSearchPanelNavigationButtonsProperty, value); } }
        /// <summary>
        /// A DataTemplateSelector reference that is independent of the configurable
        /// TotalSummaryItemTemplateSelector.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ActualTotalSummaryItemTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ActualTotalSummaryItemTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.Grid.DataViewBase.ActualTotalSummaryItemTemplateSelectorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ActualTotalSummaryItemTemplateSelectorProperty, value); } }
        /// <summary>
        /// A Nullable Boolean hidden from designers and code completion, so null is a third state
        /// alongside true and false and is forwarded as is.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"AllItemsSelected")]
        public System.Nullable<System.Boolean> AllItemsSelected { get { return GetValue<System.Nullable<System.Boolean>>(DevExpress.Xpf.Grid.DataViewBase.AllItemsSelectedProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.AllItemsSelectedProperty, value); } }
        /// <summary>
        /// Typed as ReadOnlyCollection&lt;ColumnBase&gt;, so items cannot be added or removed
        /// through the collection. The setter can only swap in a whole new collection reference,
        /// which the getter then returns.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ColumnChooserColumns")]
        public System.Collections.ObjectModel.ReadOnlyCollection<DevExpress.Xpf.Grid.ColumnBase> ColumnChooserColumns { get { return GetValue<System.Collections.ObjectModel.ReadOnlyCollection<DevExpress.Xpf.Grid.ColumnBase>>(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserColumnsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ColumnChooserColumnsProperty, value); } }
        /// <summary>
        /// A Boolean hidden from property grids and code completion, wrapped with the same
        /// pass-through accessors as the rest.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"EnabledCheckBoxSelector")]
        public System.Boolean EnabledCheckBoxSelector { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.EnabledCheckBoxSelectorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.EnabledCheckBoxSelectorProperty, value); } }
        /// <summary>
        /// A String forwarded unchanged. Nothing here builds it from the filter settings above.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FilterPanelText")]
        public System.String FilterPanelText { get { return GetValue<System.String>(DevExpress.Xpf.Grid.DataViewBase.FilterPanelTextProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FilterPanelTextProperty, value); } }
        /// <summary>
        /// A RowData object reference. The getter returns the stored instance, and nothing here
        /// keeps it in step with FocusedRowHandle.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"FocusedRowData")]
        public DevExpress.Xpf.Grid.RowData FocusedRowData { get { return GetValue<DevExpress.Xpf.Grid.RowData>(DevExpress.Xpf.Grid.DataViewBase.FocusedRowDataProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.FocusedRowDataProperty, value); } }
        /// <summary>
        /// A Boolean stored on its own. It is not computed from HasValidationError or
        /// ValidationError in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"HasErrors")]
        public System.Boolean HasErrors { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.HasErrorsProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.HasErrorsProperty, value); } }
        /// <summary>
        /// A Boolean that is independent of the ValidationError object wrapped at the end of the
        /// class.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"HasValidationError")]
        public System.Boolean HasValidationError { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.HasValidationErrorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.HasValidationErrorProperty, value); } }
        /// <summary>
        /// A Boolean stored under IsEditingProperty. Nothing here links it to ActiveEditor.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsEditing")]
        public System.Boolean IsEditing { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsEditingProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsEditingProperty, value); } }
        /// <summary>
        /// A Boolean stored under its own identifier, with no tracking of row edits in this
        /// wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsFocusedRowModified")]
        public System.Boolean IsFocusedRowModified { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsFocusedRowModifiedProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsFocusedRowModifiedProperty, value); } }
        /// <summary>
        /// A Boolean hidden from property grids. Nothing here derives it from
        /// ScrollableAreaMinWidth or the scrolling members.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsHorizontalScrollBarVisible")]
        public System.Boolean IsHorizontalScrollBarVisible { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsHorizontalScrollBarVisibleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsHorizontalScrollBarVisibleProperty, value); } }
        /// <summary>
        /// A Boolean hidden from property grids and stored independently of the focus members
        /// above.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsKeyboardFocusWithinView")]
        public System.Boolean IsKeyboardFocusWithinView { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsKeyboardFocusWithinViewProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsKeyboardFocusWithinViewProperty, value); } }
        /// <summary>
        /// A Boolean hidden from property grids. It is separate from TouchScrollThreshold.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsTouchScrollBarsMode")]
        public System.Boolean IsTouchScrollBarsMode { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsTouchScrollBarsModeProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsTouchScrollBarsModeProperty, value); } }
        /// <summary>
        /// A Boolean in the Appearance category. It is not set here by WaitIndicatorType or
        /// WaitIndicatorStyle.
        /// </summary>
        [Category("Appearance "),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"IsWaitIndicatorVisible")]
        public System.Boolean IsWaitIndicatorVisible { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.IsWaitIndicatorVisibleProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.IsWaitIndicatorVisibleProperty, value); } }
        /// <summary>
        /// A LocalizationDescriptor reference hidden from property grids. It is stored apart from
        /// RuntimeLocalizationStrings.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"LocalizationDescriptor")]
        public DevExpress.Xpf.Grid.LocalizationDescriptor LocalizationDescriptor { get { return GetValue<DevExpress.Xpf.Grid.LocalizationDescriptor>(DevExpress.Xpf.Grid.DataViewBase.LocalizationDescriptorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.LocalizationDescriptorProperty, value); } }
        /// <summary>
        /// A Double hidden from property grids. Negative numbers or NaN reach SetValue without a
        /// check.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ScrollableAreaMinWidth")]
        public System.Double ScrollableAreaMinWidth { get { return GetValue<System.Double>(DevExpress.Xpf.Grid.DataViewBase.ScrollableAreaMinWidthProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ScrollableAreaMinWidthProperty, value); } }
        /// <summary>
        /// A Boolean hidden from property grids. Nothing here derives it from AllowFilterEditor.
        /// </summary>
        [Browsable(false),
        DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ShowEditFilterButton")]
        public System.Boolean ShowEditFilterButton { get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.DataViewBase.ShowEditFilterButtonProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ShowEditFilterButtonProperty, value); } }
        /// <summary>
        /// Holds a BaseValidationError object from DevExpress.Xpf.Editors.Validation. Null passes
        /// through the setter, and the getter returns the stored instance unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataViewBase), @"ValidationError")]
        public DevExpress.Xpf.Editors.Validation.BaseValidationError ValidationError { get { return GetValue<DevExpress.Xpf.Editors.Validation.BaseValidationError>(DevExpress.Xpf.Grid.DataViewBase.ValidationErrorProperty, typeof(DevExpress.Xpf.Grid.DataViewBase)); } set { SetValue(DevExpress.Xpf.Grid.DataViewBase.ValidationErrorProperty, value); } }
    }
}
