/*
 * Presents the dependency properties of TreeListView as typed CLR properties on a trigger
 * extension, so each option can be read and assigned by name with its real type instead of through
 * a raw dependency-property identifier. Every member has one shape: the getter calls the inherited
 * GetValue<T> with a static TreeListView.*Property field and typeof(TreeListView), and the setter
 * hands the same field and the incoming value to the inherited SetValue. The class keeps no state
 * of its own and adds no checks, so the members are independent and can be set in any order. Each
 * member carries a DXTypedStyleDescription attribute naming TreeListView and the member's own
 * name, and most also carry System.ComponentModel attributes that group or hide it in designers.
 */
namespace DevExpress.Xpf.Grid.TypedStyles {
    using System;
    
    /// <summary>
    /// Inherits GetValue and SetValue from GridDataViewBaseTriggerExtension and declares no fields,
    /// so every value it exposes lives in whatever storage those base methods use. Members run
    /// alphabetically from AllowAdvancedHorizontalNavigation to VerticalScrollbarVisibility, then a
    /// second alphabetical run starts at ActualAlternateRowBackground; a new member belongs in one
    /// of these two runs at its sorted position.
    /// </summary>
    public class TreeListViewTriggerExtension : GridDataViewBaseTriggerExtension {
        /// <summary>
        /// First of the bool members grouped under the "Options Bands" category; the description
        /// attribute's second argument is the member's own name, and the getter reads
        /// TreeListView.AllowAdvancedHorizontalNavigationProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowAdvancedHorizontalNavigation")]
        [System.ComponentModel.Category("Options Bands")]
        public bool AllowAdvancedHorizontalNavigation {
            get {
                // Only the read call passes typeof(TreeListView) alongside the field; the matching
                // write call passes just the field and the value.
                return GetValue<bool>(TreeListView.AllowAdvancedHorizontalNavigationProperty, typeof(TreeListView));
            }
            set {
                // The value is passed through as received; no range, null or change check happens
                // before SetValue, and the same holds for every setter in this class.
                SetValue(TreeListView.AllowAdvancedHorizontalNavigationProperty, value);
            }
        }
        /// <summary>
        /// Twin of the horizontal member above: same bool type and "Options Bands" category,
        /// differing only in the TreeListView field it reads and writes.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowAdvancedVerticalNavigation")]
        [System.ComponentModel.Category("Options Bands")]
        public bool AllowAdvancedVerticalNavigation {
            get {
                return GetValue<bool>(TreeListView.AllowAdvancedVerticalNavigationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowAdvancedVerticalNavigationProperty, value);
            }
        }
        /// <summary>
        /// Reads and writes TreeListView.AllowBandMovingProperty; as a plain bool it has only two
        /// states and cannot return null, unlike the Nullable&lt;bool&gt; members further down.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowBandMoving")]
        [System.ComponentModel.Category("Options Bands")]
        public bool AllowBandMoving {
            get {
                return GetValue<bool>(TreeListView.AllowBandMovingProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowBandMovingProperty, value);
            }
        }
        /// <summary>
        /// Another "Options Bands" bool; designers that group by System.ComponentModel categories
        /// list it beside AllowBandMoving and AllowBandResizing because all three share the exact
        /// category string.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowBandMultiRow")]
        [System.ComponentModel.Category("Options Bands")]
        public bool AllowBandMultiRow {
            get {
                return GetValue<bool>(TreeListView.AllowBandMultiRowProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowBandMultiRowProperty, value);
            }
        }
        /// <summary>
        /// Forwards to TreeListView.AllowBandResizingProperty; AllowResizing is a different field
        /// and sits in "Options Behavior" instead of "Options Bands".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowBandResizing")]
        [System.ComponentModel.Category("Options Bands")]
        public bool AllowBandResizing {
            get {
                return GetValue<bool>(TreeListView.AllowBandResizingProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowBandResizingProperty, value);
            }
        }
        /// <summary>
        /// Opens the "BestFit" category, which also holds BestFitArea, BestFitMaxRowCount and
        /// BestFitMode; this is the only bool in that group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowBestFit")]
        [System.ComponentModel.Category("BestFit")]
        public bool AllowBestFit {
            get {
                return GetValue<bool>(TreeListView.AllowBestFitProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowBestFitProperty, value);
            }
        }
        /// <summary>
        /// A bool stored through TreeListView.AllowCascadeUpdateProperty under "Options View";
        /// AllowNodeFooterSummaryCascadeUpdate is a separate field, and setting one never writes
        /// the other in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowCascadeUpdate")]
        [System.ComponentModel.Category("Options View")]
        public bool AllowCascadeUpdate {
            get {
                return GetValue<bool>(TreeListView.AllowCascadeUpdateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowCascadeUpdateProperty, value);
            }
        }
        /// <summary>
        /// Band-parent and column-parent switches live in two separate TreeListView fields; this
        /// wrapper touches only AllowChangeBandParentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowChangeBandParent")]
        [System.ComponentModel.Category("Options Bands")]
        public bool AllowChangeBandParent {
            get {
                return GetValue<bool>(TreeListView.AllowChangeBandParentProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowChangeBandParentProperty, value);
            }
        }
        /// <summary>
        /// Counterpart to AllowChangeBandParent, reading and writing
        /// TreeListView.AllowChangeColumnParentProperty under the same "Options Bands" label.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowChangeColumnParent")]
        [System.ComponentModel.Category("Options Bands")]
        public bool AllowChangeColumnParent {
            get {
                return GetValue<bool>(TreeListView.AllowChangeColumnParentProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowChangeColumnParentProperty, value);
            }
        }
        /// <summary>
        /// A bool in "Options Behavior", the category shared with KeyFieldName, ParentFieldName,
        /// ChildNodesPath and many other members of this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowChildNodeSourceUpdates")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AllowChildNodeSourceUpdates {
            get {
                return GetValue<bool>(TreeListView.AllowChildNodeSourceUpdatesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowChildNodeSourceUpdatesProperty, value);
            }
        }
        /// <summary>
        /// First of the "Conditional Formatting" members; this one is a bool, while the same
        /// category later also holds Duration values and FormatInfoCollection values.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowConditionalFormattingManager")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public bool AllowConditionalFormattingManager {
            get {
                return GetValue<bool>(TreeListView.AllowConditionalFormattingManagerProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowConditionalFormattingManagerProperty, value);
            }
        }
        /// <summary>
        /// Separate field from AllowConditionalFormattingManager; the two bools can be assigned
        /// independently because neither accessor reads the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowConditionalFormattingMenu")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public bool AllowConditionalFormattingMenu {
            get {
                return GetValue<bool>(TreeListView.AllowConditionalFormattingMenuProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowConditionalFormattingMenuProperty, value);
            }
        }
        /// <summary>
        /// Third "Conditional Formatting" bool, bound to
        /// TreeListView.AllowDataUpdateFormatConditionMenuProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowDataUpdateFormatConditionMenu")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public bool AllowDataUpdateFormatConditionMenu {
            get {
                return GetValue<bool>(TreeListView.AllowDataUpdateFormatConditionMenuProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowDataUpdateFormatConditionMenuProperty, value);
            }
        }
        /// <summary>
        /// Carries no Category attribute, so property grids that honour System.ComponentModel place
        /// it in their default group (CategoryAttribute.Default, "Misc") rather than beside the
        /// other Allow members.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowDefaultContentForHierarchicalDataTemplate")]
        public bool AllowDefaultContentForHierarchicalDataTemplate {
            get {
                return GetValue<bool>(TreeListView.AllowDefaultContentForHierarchicalDataTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowDefaultContentForHierarchicalDataTemplateProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" mapped to TreeListView.AllowFixedColumnMenuProperty; the
        /// getter's type argument is bool, matching the declared member type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowFixedColumnMenu")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AllowFixedColumnMenu {
            get {
                return GetValue<bool>(TreeListView.AllowFixedColumnMenuProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowFixedColumnMenuProperty, value);
            }
        }
        /// <summary>
        /// Reads TreeListView.AllowHorizontalScrollingVirtualizationProperty and is filed under
        /// "Options Behavior", not "Options View" where AllowPerPixelScrolling and
        /// AllowScrollAnimation sit.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowHorizontalScrollingVirtualization")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AllowHorizontalScrollingVirtualization {
            get {
                return GetValue<bool>(TreeListView.AllowHorizontalScrollingVirtualizationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowHorizontalScrollingVirtualizationProperty, value);
            }
        }
        /// <summary>
        /// Placed in "Options View" alongside ShowCheckboxes and AllowRecursiveNodeChecking,
        /// although each is a separate TreeListView field with no coupling in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowIndeterminateCheckState")]
        [System.ComponentModel.Category("Options View")]
        public bool AllowIndeterminateCheckState {
            get {
                return GetValue<bool>(TreeListView.AllowIndeterminateCheckStateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowIndeterminateCheckStateProperty, value);
            }
        }
        /// <summary>
        /// Independent of AllowCascadeUpdate despite the similar name; it wraps
        /// TreeListView.AllowNodeFooterSummaryCascadeUpdateProperty as a bool under "Options View".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowNodeFooterSummaryCascadeUpdate")]
        [System.ComponentModel.Category("Options View")]
        public bool AllowNodeFooterSummaryCascadeUpdate {
            get {
                return GetValue<bool>(TreeListView.AllowNodeFooterSummaryCascadeUpdateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowNodeFooterSummaryCascadeUpdateProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View" wrapping TreeListView.AllowPerPixelScrollingProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowPerPixelScrolling")]
        [System.ComponentModel.Category("Options View")]
        public bool AllowPerPixelScrolling {
            get {
                return GetValue<bool>(TreeListView.AllowPerPixelScrollingProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowPerPixelScrollingProperty, value);
            }
        }
        /// <summary>
        /// The only Allow member in the "Options Print" category, which otherwise contains the
        /// Print* bools further down.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowPrintColumnHeaderImage")]
        [System.ComponentModel.Category("Options Print")]
        public bool AllowPrintColumnHeaderImage {
            get {
                return GetValue<bool>(TreeListView.AllowPrintColumnHeaderImageProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowPrintColumnHeaderImageProperty, value);
            }
        }
        /// <summary>
        /// A bool filed under "Options View"; AllowRecursiveNodeSummaryCalculation uses a different
        /// field and the "Options Behavior" category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowRecursiveNodeChecking")]
        [System.ComponentModel.Category("Options View")]
        public bool AllowRecursiveNodeChecking {
            get {
                return GetValue<bool>(TreeListView.AllowRecursiveNodeCheckingProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowRecursiveNodeCheckingProperty, value);
            }
        }
        /// <summary>
        /// Wraps TreeListView.AllowRecursiveNodeSummaryCalculationProperty as a bool under "Options
        /// Behavior".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowRecursiveNodeSummaryCalculation")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AllowRecursiveNodeSummaryCalculation {
            get {
                return GetValue<bool>(TreeListView.AllowRecursiveNodeSummaryCalculationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowRecursiveNodeSummaryCalculationProperty, value);
            }
        }
        /// <summary>
        /// Distinct from AllowBandResizing; it reads TreeListView.AllowResizingProperty and belongs
        /// to "Options Behavior".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowResizing")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AllowResizing {
            get {
                return GetValue<bool>(TreeListView.AllowResizingProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowResizingProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View"; ScrollAnimationDuration and ScrollAnimationMode, further
        /// down, use separate fields in the same category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowScrollAnimation")]
        [System.ComponentModel.Category("Options View")]
        public bool AllowScrollAnimation {
            get {
                return GetValue<bool>(TreeListView.AllowScrollAnimationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowScrollAnimationProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping TreeListView.AllowScrollHeadersProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowScrollHeaders")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AllowScrollHeaders {
            get {
                return GetValue<bool>(TreeListView.AllowScrollHeadersProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowScrollHeadersProperty, value);
            }
        }
        /// <summary>
        /// Typed Nullable&lt;bool&gt;, so it has three states: true, false and null. The getter
        /// requests Nullable&lt;bool&gt; from GetValue and the setter passes null through
        /// unchanged, so a null assignment reaches SetValue rather than being turned into false.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowSortingBySingleColumnOnly")]
        [System.ComponentModel.Category("Options Behavior")]
        public System.Nullable<bool> AllowSortingBySingleColumnOnly {
            get {
                return GetValue<System.Nullable<bool>>(TreeListView.AllowSortingBySingleColumnOnlyProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowSortingBySingleColumnOnlyProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping TreeListView.AllowTreeIndentScrollingProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AllowTreeIndentScrolling")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AllowTreeIndentScrolling {
            get {
                return GetValue<bool>(TreeListView.AllowTreeIndentScrollingProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AllowTreeIndentScrollingProperty, value);
            }
        }
        /// <summary>
        /// Typed as a System.Windows.Media.Brush, so any brush kind can be assigned; its category
        /// label "Appearance " ends with a space, and a new member meant for this group needs that
        /// exact text because categories are matched by string.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AlternateRowBackground")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Media.Brush AlternateRowBackground {
            get {
                return GetValue<System.Windows.Media.Brush>(TreeListView.AlternateRowBackgroundProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AlternateRowBackgroundProperty, value);
            }
        }
        /// <summary>
        /// An int with no bounds check here: zero, negative or very large counts are passed to
        /// SetValue as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AlternationCount")]
        [System.ComponentModel.Category("Appearance ")]
        public int AlternationCount {
            get {
                return GetValue<int>(TreeListView.AlternationCountProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AlternationCountProperty, value);
            }
        }
        /// <summary>
        /// A bool in "Conditional Formatting"; ConditionalFormattingTransitionDuration is a
        /// separate Duration member, and neither accessor reads the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AnimateConditionalFormattingTransition")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public bool AnimateConditionalFormattingTransition {
            get {
                return GetValue<bool>(TreeListView.AnimateConditionalFormattingTransitionProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AnimateConditionalFormattingTransitionProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping TreeListView.AutoExpandAllNodesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AutoExpandAllNodes")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AutoExpandAllNodes {
            get {
                return GetValue<bool>(TreeListView.AutoExpandAllNodesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AutoExpandAllNodesProperty, value);
            }
        }
        /// <summary>
        /// Takes a System.Windows.Style; the reference is handed to SetValue as is, with no copy
        /// made in this class, and a null reference is forwarded like any other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AutoFilterRowCellStyle")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Style AutoFilterRowCellStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.AutoFilterRowCellStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AutoFilterRowCellStyleProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping TreeListView.AutoMoveRowFocusProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AutoMoveRowFocus")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AutoMoveRowFocus {
            get {
                return GetValue<bool>(TreeListView.AutoMoveRowFocusProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AutoMoveRowFocusProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping
        /// TreeListView.AutoPopulateServiceColumnsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AutoPopulateServiceColumns")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AutoPopulateServiceColumns {
            get {
                return GetValue<bool>(TreeListView.AutoPopulateServiceColumnsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AutoPopulateServiceColumnsProperty, value);
            }
        }
        /// <summary>
        /// PrintAutoWidth is a separate field in "Options Print"; assigning AutoWidth leaves it
        /// untouched.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "AutoWidth")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool AutoWidth {
            get {
                return GetValue<bool>(TreeListView.AutoWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.AutoWidthProperty, value);
            }
        }
        /// <summary>
        /// Despite the Color suffix the member type is Brush, not System.Windows.Media.Color; a
        /// Color value has to be wrapped in a brush such as SolidColorBrush before it can be
        /// assigned.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "BandCellSeparatorColor")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Media.Brush BandCellSeparatorColor {
            get {
                return GetValue<System.Windows.Media.Brush>(TreeListView.BandCellSeparatorColorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.BandCellSeparatorColorProperty, value);
            }
        }
        /// <summary>
        /// Also a Brush despite its name, wrapping TreeListView.BandHeaderSeparatorColorProperty
        /// under "Appearance ".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "BandHeaderSeparatorColor")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Media.Brush BandHeaderSeparatorColor {
            get {
                return GetValue<System.Windows.Media.Brush>(TreeListView.BandHeaderSeparatorColorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.BandHeaderSeparatorColorProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate in "Options Bands"; BandHeaderTemplateSelector below is a separate field,
        /// and this class does not pick between the two.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "BandHeaderTemplate")]
        [System.ComponentModel.Category("Options Bands")]
        public System.Windows.DataTemplate BandHeaderTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.BandHeaderTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.BandHeaderTemplateProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplateSelector, whose SelectTemplate(item, container) returns a template per
        /// item; stored via TreeListView.BandHeaderTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "BandHeaderTemplateSelector")]
        [System.ComponentModel.Category("Options Bands")]
        public System.Windows.Controls.DataTemplateSelector BandHeaderTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.BandHeaderTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.BandHeaderTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate under "Options Bands" wrapping
        /// TreeListView.BandHeaderToolTipTemplateProperty, independent of BandHeaderTemplate.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "BandHeaderToolTipTemplate")]
        [System.ComponentModel.Category("Options Bands")]
        public System.Windows.DataTemplate BandHeaderToolTipTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.BandHeaderToolTipTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.BandHeaderToolTipTemplateProperty, value);
            }
        }
        /// <summary>
        /// A double with no validation here; NaN, infinities and negative values reach SetValue
        /// exactly as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "BandSeparatorWidth")]
        [System.ComponentModel.Category("Appearance ")]
        public double BandSeparatorWidth {
            get {
                return GetValue<double>(TreeListView.BandSeparatorWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.BandSeparatorWidthProperty, value);
            }
        }
        /// <summary>
        /// The enum type shares the member's name; the fully qualified
        /// DevExpress.Xpf.Grid.BestFitArea in both the declaration and the GetValue type argument
        /// keeps the type reference unambiguous.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "BestFitArea")]
        [System.ComponentModel.Category("BestFit")]
        public DevExpress.Xpf.Grid.BestFitArea BestFitArea {
            get {
                return GetValue<DevExpress.Xpf.Grid.BestFitArea>(TreeListView.BestFitAreaProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.BestFitAreaProperty, value);
            }
        }
        /// <summary>
        /// An int in "BestFit"; the setter forwards any value, including zero or negative counts,
        /// without a check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "BestFitMaxRowCount")]
        [System.ComponentModel.Category("BestFit")]
        public int BestFitMaxRowCount {
            get {
                return GetValue<int>(TreeListView.BestFitMaxRowCountProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.BestFitMaxRowCountProperty, value);
            }
        }
        /// <summary>
        /// Its enum comes from DevExpress.Xpf.Core rather than DevExpress.Xpf.Grid, unlike
        /// BestFitArea; an undefined numeric value cast to the enum is still forwarded, since C#
        /// enums accept any value of their underlying type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "BestFitMode")]
        [System.ComponentModel.Category("BestFit")]
        public DevExpress.Xpf.Core.BestFitMode BestFitMode {
            get {
                return GetValue<DevExpress.Xpf.Core.BestFitMode>(TreeListView.BestFitModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.BestFitModeProperty, value);
            }
        }
        /// <summary>
        /// A string under "Options Behavior"; null and empty strings are forwarded unchanged, and
        /// nothing here checks the name against any data source.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "CheckBoxFieldName")]
        [System.ComponentModel.Category("Options Behavior")]
        public string CheckBoxFieldName {
            get {
                return GetValue<string>(TreeListView.CheckBoxFieldNameProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.CheckBoxFieldNameProperty, value);
            }
        }
        /// <summary>
        /// Takes an IValueConverter, the WPF interface with Convert and ConvertBack; the instance
        /// is stored by reference through TreeListView.CheckBoxValueConverterProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "CheckBoxValueConverter")]
        [System.ComponentModel.Category("Options Behavior")]
        public System.Windows.Data.IValueConverter CheckBoxValueConverter {
            get {
                return GetValue<System.Windows.Data.IValueConverter>(TreeListView.CheckBoxValueConverterProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.CheckBoxValueConverterProperty, value);
            }
        }
        /// <summary>
        /// A string under "Options Behavior", passed through without parsing or trimming.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ChildNodesPath")]
        [System.ComponentModel.Category("Options Behavior")]
        public string ChildNodesPath {
            get {
                return GetValue<string>(TreeListView.ChildNodesPathProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ChildNodesPathProperty, value);
            }
        }
        /// <summary>
        /// Interface-typed (IChildNodesSelector), so any implementation can be assigned;
        /// ChildNodesPath is a separate string field and this class sets neither from the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ChildNodesSelector")]
        [System.ComponentModel.Category("Options Behavior")]
        public DevExpress.Xpf.Grid.IChildNodesSelector ChildNodesSelector {
            get {
                return GetValue<DevExpress.Xpf.Grid.IChildNodesSelector>(TreeListView.ChildNodesSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ChildNodesSelectorProperty, value);
            }
        }
        /// <summary>
        /// A ControlTemplate rather than a DataTemplate, grouped under "Appearance ".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ColumnBandChooserTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Controls.ControlTemplate ColumnBandChooserTemplate {
            get {
                return GetValue<System.Windows.Controls.ControlTemplate>(TreeListView.ColumnBandChooserTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ColumnBandChooserTemplateProperty, value);
            }
        }
        /// <summary>
        /// A generic IComparer&lt;BandBase&gt;, whose Compare returns a negative, zero or positive
        /// int; Browsable(false) hides it from property grids, and it has no Category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ColumnChooserBandsSortOrderComparer")]
        [System.ComponentModel.Browsable(false)]
        public System.Collections.Generic.IComparer<DevExpress.Xpf.Grid.BandBase> ColumnChooserBandsSortOrderComparer {
            get {
                return GetValue<System.Collections.Generic.IComparer<DevExpress.Xpf.Grid.BandBase>>(TreeListView.ColumnChooserBandsSortOrderComparerProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ColumnChooserBandsSortOrderComparerProperty, value);
            }
        }
        /// <summary>
        /// A CompactFilterElementShowMode enum under "Appearance "; one of three Compact*ShowMode
        /// members that each wrap their own field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "CompactFilterElementShowMode")]
        [System.ComponentModel.Category("Appearance ")]
        public DevExpress.Xpf.Grid.CompactFilterElementShowMode CompactFilterElementShowMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.CompactFilterElementShowMode>(TreeListView.CompactFilterElementShowModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.CompactFilterElementShowModeProperty, value);
            }
        }
        /// <summary>
        /// A non-generic IEnumerable, so its items are untyped objects; the sequence reference is
        /// forwarded as is and is neither enumerated nor copied here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "CompactModeFilterItemsSource")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Collections.IEnumerable CompactModeFilterItemsSource {
            get {
                return GetValue<System.Collections.IEnumerable>(TreeListView.CompactModeFilterItemsSourceProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.CompactModeFilterItemsSourceProperty, value);
            }
        }
        /// <summary>
        /// A CompactPanelShowMode enum under "Appearance "; SwitchToCompactModeWidth and
        /// IsCompactMode use other fields and are not touched by this setter.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "CompactPanelShowMode")]
        [System.ComponentModel.Category("Appearance ")]
        public DevExpress.Xpf.Grid.CompactPanelShowMode CompactPanelShowMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.CompactPanelShowMode>(TreeListView.CompactPanelShowModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.CompactPanelShowModeProperty, value);
            }
        }
        /// <summary>
        /// A CompactSortElementShowMode enum, last of the Compact*ShowMode trio.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "CompactSortElementShowMode")]
        [System.ComponentModel.Category("Appearance ")]
        public DevExpress.Xpf.Grid.CompactSortElementShowMode CompactSortElementShowMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.CompactSortElementShowMode>(TreeListView.CompactSortElementShowModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.CompactSortElementShowModeProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate in "Appearance " wrapping
        /// TreeListView.ConditionalFormattingManagerServiceTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ConditionalFormattingManagerServiceTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate ConditionalFormattingManagerServiceTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.ConditionalFormattingManagerServiceTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ConditionalFormattingManagerServiceTemplateProperty, value);
            }
        }
        /// <summary>
        /// Takes a System.Windows.Duration, which holds either a TimeSpan or one of the special
        /// values Automatic and Forever; whichever is given is forwarded unchanged.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ConditionalFormattingTransitionDuration")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public System.Windows.Duration ConditionalFormattingTransitionDuration {
            get {
                return GetValue<System.Windows.Duration>(TreeListView.ConditionalFormattingTransitionDurationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ConditionalFormattingTransitionDurationProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate for TreeListView.DataRowCompactTemplateProperty, separate from
        /// DataRowTemplate.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "DataRowCompactTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate DataRowCompactTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.DataRowCompactTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.DataRowCompactTemplateProperty, value);
            }
        }
        /// <summary>
        /// Wraps TreeListView.DataRowTemplateProperty; DefaultDataRowTemplate and
        /// ActualDataRowTemplateSelector are further separate fields, and none is derived from
        /// another in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "DataRowTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate DataRowTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.DataRowTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.DataRowTemplateProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplateSelector under "Appearance " for
        /// TreeListView.DataRowTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "DataRowTemplateSelector")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Controls.DataTemplateSelector DataRowTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.DataRowTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.DataRowTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// First of three Duration members (hide, hold, show), each forwarding to its own
        /// TreeListView field under "Conditional Formatting".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "DataUpdateAnimationHideDuration")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public System.Windows.Duration DataUpdateAnimationHideDuration {
            get {
                return GetValue<System.Windows.Duration>(TreeListView.DataUpdateAnimationHideDurationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.DataUpdateAnimationHideDurationProperty, value);
            }
        }
        /// <summary>
        /// Middle member of the hide/hold/show trio, wrapping
        /// TreeListView.DataUpdateAnimationHoldDurationProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "DataUpdateAnimationHoldDuration")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public System.Windows.Duration DataUpdateAnimationHoldDuration {
            get {
                return GetValue<System.Windows.Duration>(TreeListView.DataUpdateAnimationHoldDurationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.DataUpdateAnimationHoldDurationProperty, value);
            }
        }
        /// <summary>
        /// Last of the trio; assigning one of the three Duration members does not affect the other
        /// two here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "DataUpdateAnimationShowDuration")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public System.Windows.Duration DataUpdateAnimationShowDuration {
            get {
                return GetValue<System.Windows.Duration>(TreeListView.DataUpdateAnimationShowDurationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.DataUpdateAnimationShowDurationProperty, value);
            }
        }
        /// <summary>
        /// Has both Category("Appearance ") and Browsable(false): the category only matters where
        /// the member is shown, and Browsable(false) keeps standard property grids from listing it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "DefaultDataRowTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.DataTemplate DefaultDataRowTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.DefaultDataRowTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.DefaultDataRowTemplateProperty, value);
            }
        }
        /// <summary>
        /// An int under "Editing"; zero or negative values are not filtered before SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "EditFormColumnCount")]
        [System.ComponentModel.Category("Editing")]
        public int EditFormColumnCount {
            get {
                return GetValue<int>(TreeListView.EditFormColumnCountProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.EditFormColumnCountProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate filed under "Appearance ", not "Editing" where the EditForm* option
        /// values sit; EditFormTemplate is grouped the same way.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "EditFormDialogServiceTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate EditFormDialogServiceTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.EditFormDialogServiceTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.EditFormDialogServiceTemplateProperty, value);
            }
        }
        /// <summary>
        /// A PostConfirmationMode enum under "Editing"; its type name differs from the member name,
        /// unlike EditFormPostMode just below.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "EditFormPostConfirmation")]
        [System.ComponentModel.Category("Editing")]
        public DevExpress.Xpf.Grid.PostConfirmationMode EditFormPostConfirmation {
            get {
                return GetValue<DevExpress.Xpf.Grid.PostConfirmationMode>(TreeListView.EditFormPostConfirmationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.EditFormPostConfirmationProperty, value);
            }
        }
        /// <summary>
        /// Its enum type and the member share the name EditFormPostMode, so the type is written
        /// fully qualified as DevExpress.Xpf.Grid.EditFormPostMode.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "EditFormPostMode")]
        [System.ComponentModel.Category("Editing")]
        public DevExpress.Xpf.Grid.EditFormPostMode EditFormPostMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.EditFormPostMode>(TreeListView.EditFormPostModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.EditFormPostModeProperty, value);
            }
        }
        /// <summary>
        /// An EditFormShowMode enum under "Editing"; ShowEditFormOnDoubleClick,
        /// ShowEditFormOnEnterKey and ShowEditFormOnF2Key are separate bool fields further down.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "EditFormShowMode")]
        [System.ComponentModel.Category("Editing")]
        public DevExpress.Xpf.Grid.EditFormShowMode EditFormShowMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.EditFormShowMode>(TreeListView.EditFormShowModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.EditFormShowModeProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate wrapping TreeListView.EditFormTemplateProperty, filed under "Appearance
        /// ".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "EditFormTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate EditFormTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.EditFormTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.EditFormTemplateProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping TreeListView.EnableDynamicLoadingProperty;
        /// FetchSublevelChildrenOnExpand is a separate field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "EnableDynamicLoading")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool EnableDynamicLoading {
            get {
                return GetValue<bool>(TreeListView.EnableDynamicLoadingProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.EnableDynamicLoadingProperty, value);
            }
        }
        /// <summary>
        /// A Brush for TreeListView.EvenRowBackgroundProperty; the bool UseEvenRowBackground is a
        /// separate field, and setting this brush does not set it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "EvenRowBackground")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Media.Brush EvenRowBackground {
            get {
                return GetValue<System.Windows.Media.Brush>(TreeListView.EvenRowBackgroundProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.EvenRowBackgroundProperty, value);
            }
        }
        /// <summary>
        /// Nullable&lt;bool&gt;, the second three-state member after
        /// AllowSortingBySingleColumnOnly; null is a distinct value from false and is forwarded as
        /// null.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ExpandCollapseNodesOnNavigation")]
        [System.ComponentModel.Category("Options Behavior")]
        public System.Nullable<bool> ExpandCollapseNodesOnNavigation {
            get {
                return GetValue<System.Nullable<bool>>(TreeListView.ExpandCollapseNodesOnNavigationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ExpandCollapseNodesOnNavigationProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping TreeListView.ExpandNodesOnFilteringProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ExpandNodesOnFiltering")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool ExpandNodesOnFiltering {
            get {
                return GetValue<bool>(TreeListView.ExpandNodesOnFilteringProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ExpandNodesOnFilteringProperty, value);
            }
        }
        /// <summary>
        /// A string forwarded unchecked like the other *FieldName members, so a misspelt name is
        /// stored exactly as written.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ExpandStateFieldName")]
        [System.ComponentModel.Category("Options Behavior")]
        public string ExpandStateFieldName {
            get {
                return GetValue<string>(TreeListView.ExpandStateFieldNameProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ExpandStateFieldNameProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View" wrapping TreeListView.ExtendScrollBarToFixedColumnsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ExtendScrollBarToFixedColumns")]
        [System.ComponentModel.Category("Options View")]
        public bool ExtendScrollBarToFixedColumns {
            get {
                return GetValue<bool>(TreeListView.ExtendScrollBarToFixedColumnsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ExtendScrollBarToFixedColumnsProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping
        /// TreeListView.FetchSublevelChildrenOnExpandProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FetchSublevelChildrenOnExpand")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool FetchSublevelChildrenOnExpand {
            get {
                return GetValue<bool>(TreeListView.FetchSublevelChildrenOnExpandProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FetchSublevelChildrenOnExpandProperty, value);
            }
        }
        /// <summary>
        /// A TreeListFilterMode enum, the only enum in "Options Filter"; the other two members
        /// there, ShowAutoFilterRow and ShowCriteriaInAutoFilterRow, are bools.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FilterMode")]
        [System.ComponentModel.Category("Options Filter")]
        public DevExpress.Xpf.Grid.TreeListFilterMode FilterMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.TreeListFilterMode>(TreeListView.FilterModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FilterModeProperty, value);
            }
        }
        /// <summary>
        /// A double under "Appearance " wrapping TreeListView.FixedLineWidthProperty, forwarded
        /// without a bound check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FixedLineWidth")]
        [System.ComponentModel.Category("Appearance ")]
        public double FixedLineWidth {
            get {
                return GetValue<double>(TreeListView.FixedLineWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FixedLineWidthProperty, value);
            }
        }
        /// <summary>
        /// Marked Obsolete with a message naming DataControlBase.CurrentColumn; the attribute has
        /// no error flag, so each use compiles with that message as a warning. Browsable(false) and
        /// EditorBrowsable(Never) also hide it from property grids and IntelliSense member lists.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FocusedColumn")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Obsolete("Use the DataControlBase.CurrentColumn property instead")]
        public DevExpress.Xpf.Grid.ColumnBase FocusedColumn {
            get {
                return GetValue<DevExpress.Xpf.Grid.ColumnBase>(TreeListView.FocusedColumnProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FocusedColumnProperty, value);
            }
        }
        /// <summary>
        /// A TreeListNode reference under "Options View"; the setter forwards the node object
        /// itself, null included.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FocusedNode")]
        [System.ComponentModel.Category("Options View")]
        public DevExpress.Xpf.Grid.TreeListNode FocusedNode {
            get {
                return GetValue<DevExpress.Xpf.Grid.TreeListNode>(TreeListView.FocusedNodeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FocusedNodeProperty, value);
            }
        }
        /// <summary>
        /// A ControlTemplate under "Appearance " wrapping
        /// TreeListView.FocusedRowBorderTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FocusedRowBorderTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Controls.ControlTemplate FocusedRowBorderTemplate {
            get {
                return GetValue<System.Windows.Controls.ControlTemplate>(TreeListView.FocusedRowBorderTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FocusedRowBorderTemplateProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate under "Appearance " wrapping
        /// TreeListView.FormatConditionDialogServiceTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FormatConditionDialogServiceTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate FormatConditionDialogServiceTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.FormatConditionDialogServiceTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FormatConditionDialogServiceTemplateProperty, value);
            }
        }
        /// <summary>
        /// No Category attribute, like the selector and source members that follow it; these three
        /// fall into a designer's default group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FormatConditionGeneratorTemplate")]
        public System.Windows.DataTemplate FormatConditionGeneratorTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.FormatConditionGeneratorTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FormatConditionGeneratorTemplateProperty, value);
            }
        }
        /// <summary>
        /// DataTemplateSelector counterpart of FormatConditionGeneratorTemplate, stored in its own
        /// field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FormatConditionGeneratorTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector FormatConditionGeneratorTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.FormatConditionGeneratorTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FormatConditionGeneratorTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// A non-generic IEnumerable with no Category; the sequence is forwarded by reference
        /// without being enumerated here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FormatConditionsSource")]
        public System.Collections.IEnumerable FormatConditionsSource {
            get {
                return GetValue<System.Collections.IEnumerable>(TreeListView.FormatConditionsSourceProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FormatConditionsSourceProperty, value);
            }
        }
        /// <summary>
        /// A double under "Appearance "; no lower or upper bound is enforced in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "HeaderPanelMinHeight")]
        [System.ComponentModel.Category("Appearance ")]
        public double HeaderPanelMinHeight {
            get {
                return GetValue<double>(TreeListView.HeaderPanelMinHeightProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.HeaderPanelMinHeightProperty, value);
            }
        }
        /// <summary>
        /// A ScrollBarVisibility from System.Windows.Controls (Disabled, Auto, Hidden, Visible)
        /// with no Category; the member name spells Scrollbar with a lower-case b, while
        /// VerticalScrollBarWidth further down uses ScrollBar.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "HorizontalScrollbarVisibility")]
        public System.Windows.Controls.ScrollBarVisibility HorizontalScrollbarVisibility {
            get {
                return GetValue<System.Windows.Controls.ScrollBarVisibility>(TreeListView.HorizontalScrollbarVisibilityProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.HorizontalScrollbarVisibilityProperty, value);
            }
        }
        /// <summary>
        /// A string under "Options Behavior"; ShowNodeImages and NodeImageSelector are separate
        /// members.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ImageFieldName")]
        [System.ComponentModel.Category("Options Behavior")]
        public string ImageFieldName {
            get {
                return GetValue<string>(TreeListView.ImageFieldNameProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ImageFieldNameProperty, value);
            }
        }
        /// <summary>
        /// Browsable(false) with no Category; still fully readable and writable from code through
        /// the same GetValue/SetValue pair.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ImmediateUpdateCheckBoxState")]
        [System.ComponentModel.Browsable(false)]
        public bool ImmediateUpdateCheckBoxState {
            get {
                return GetValue<bool>(TreeListView.ImmediateUpdateCheckBoxStateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ImmediateUpdateCheckBoxStateProperty, value);
            }
        }
        /// <summary>
        /// A double under "Appearance "; ActualIndicatorWidth and IndicatorHeaderWidth in the
        /// second run are separate fields, and this setter writes neither.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "IndicatorWidth")]
        [System.ComponentModel.Category("Appearance ")]
        public double IndicatorWidth {
            get {
                return GetValue<double>(TreeListView.IndicatorWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.IndicatorWidthProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping TreeListView.IsNodeFooterMenuEnabledProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "IsNodeFooterMenuEnabled")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool IsNodeFooterMenuEnabled {
            get {
                return GetValue<bool>(TreeListView.IsNodeFooterMenuEnabledProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.IsNodeFooterMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping TreeListView.KeepViewportOnDataUpdateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "KeepViewportOnDataUpdate")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool KeepViewportOnDataUpdate {
            get {
                return GetValue<bool>(TreeListView.KeepViewportOnDataUpdateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.KeepViewportOnDataUpdateProperty, value);
            }
        }
        /// <summary>
        /// KeyFieldName, ParentFieldName and RootValue are separate fields; this class neither
        /// validates them together nor requires any order of assignment.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "KeyFieldName")]
        [System.ComponentModel.Category("Options Behavior")]
        public string KeyFieldName {
            get {
                return GetValue<string>(TreeListView.KeyFieldNameProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.KeyFieldNameProperty, value);
            }
        }
        /// <summary>
        /// A double hidden by Browsable(false); RightDataAreaIndent further down carries the same
        /// attributes.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "LeftDataAreaIndent")]
        [System.ComponentModel.Browsable(false)]
        public double LeftDataAreaIndent {
            get {
                return GetValue<double>(TreeListView.LeftDataAreaIndentProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.LeftDataAreaIndentProperty, value);
            }
        }
        /// <summary>
        /// Carries Browsable(false), Category("Options Selection"), EditorBrowsable(Never) and
        /// Obsolete pointing to DataControlBase.SelectionMode; uses compile with a warning, and the
        /// category has no visible effect while Browsable is false.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "MultiSelectMode")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.Category("Options Selection")]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Obsolete("Use the DataControlBase.SelectionMode property instead")]
        public DevExpress.Xpf.Grid.TableViewSelectMode MultiSelectMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.TableViewSelectMode>(TreeListView.MultiSelectModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.MultiSelectModeProperty, value);
            }
        }
        /// <summary>
        /// A Style under "Appearance ", first of the NodeFooter* appearance members, each wrapping
        /// its own TreeListView field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeFooterRowStyle")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Style NodeFooterRowStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.NodeFooterRowStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeFooterRowStyleProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate for TreeListView.NodeFooterRowTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeFooterRowTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate NodeFooterRowTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.NodeFooterRowTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeFooterRowTemplateProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplateSelector stored separately from NodeFooterRowTemplate; neither accessor
        /// reads the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeFooterRowTemplateSelector")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Controls.DataTemplateSelector NodeFooterRowTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.NodeFooterRowTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeFooterRowTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// A Style for TreeListView.NodeFooterSummaryContentStyleProperty;
        /// FooterSummaryContentStyle in the second run is a different field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryContentStyle")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Style NodeFooterSummaryContentStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.NodeFooterSummaryContentStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeFooterSummaryContentStyleProperty, value);
            }
        }
        /// <summary>
        /// A Style for TreeListView.NodeFooterSummaryElementStyleProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryElementStyle")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Style NodeFooterSummaryElementStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.NodeFooterSummaryElementStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeFooterSummaryElementStyleProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate for TreeListView.NodeFooterSummaryItemTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryItemTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate NodeFooterSummaryItemTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.NodeFooterSummaryItemTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeFooterSummaryItemTemplateProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplateSelector for TreeListView.NodeFooterSummaryItemTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeFooterSummaryItemTemplateSelector")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Controls.DataTemplateSelector NodeFooterSummaryItemTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.NodeFooterSummaryItemTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeFooterSummaryItemTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// A TreeListNodeImageSelector reference under "Options View"; ImageFieldName is a separate
        /// string field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeImageSelector")]
        [System.ComponentModel.Category("Options View")]
        public DevExpress.Xpf.Grid.TreeListNodeImageSelector NodeImageSelector {
            get {
                return GetValue<DevExpress.Xpf.Grid.TreeListNodeImageSelector>(TreeListView.NodeImageSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeImageSelectorProperty, value);
            }
        }
        /// <summary>
        /// A System.Windows.Size struct (Width and Height); WPF's Size constructor rejects negative
        /// dimensions, so such sizes fail before reaching this setter, while zero sizes and
        /// Size.Empty pass through.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeImageSize")]
        [System.ComponentModel.Category("Options View")]
        public System.Windows.Size NodeImageSize {
            get {
                return GetValue<System.Windows.Size>(TreeListView.NodeImageSizeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeImageSizeProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate under "Options Behavior", whereas most templates in this class sit under
        /// "Appearance ".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeSummaryGeneratorTemplate")]
        [System.ComponentModel.Category("Options Behavior")]
        public System.Windows.DataTemplate NodeSummaryGeneratorTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.NodeSummaryGeneratorTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeSummaryGeneratorTemplateProperty, value);
            }
        }
        /// <summary>
        /// A non-generic IEnumerable under "Options Behavior"; forwarded by reference.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "NodeSummarySource")]
        [System.ComponentModel.Category("Options Behavior")]
        public System.Collections.IEnumerable NodeSummarySource {
            get {
                return GetValue<System.Collections.IEnumerable>(TreeListView.NodeSummarySourceProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.NodeSummarySourceProperty, value);
            }
        }
        /// <summary>
        /// A string under "Options Behavior"; forwarded as written, null included.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ParentFieldName")]
        [System.ComponentModel.Category("Options Behavior")]
        public string ParentFieldName {
            get {
                return GetValue<string>(TreeListView.ParentFieldNameProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ParentFieldNameProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Copy", which it shares with PasteMode.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PasteAsChildNodes")]
        [System.ComponentModel.Category("Options Copy")]
        public bool PasteAsChildNodes {
            get {
                return GetValue<bool>(TreeListView.PasteAsChildNodesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PasteAsChildNodesProperty, value);
            }
        }
        /// <summary>
        /// Typed PasteMode from DevExpress.Export, the only type in this class taken from that
        /// namespace.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PasteMode")]
        [System.ComponentModel.Category("Options Copy")]
        public DevExpress.Export.PasteMode PasteMode {
            get {
                return GetValue<DevExpress.Export.PasteMode>(TreeListView.PasteModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PasteModeProperty, value);
            }
        }
        /// <summary>
        /// A FormatInfoCollection from DevExpress.Xpf.Core.ConditionalFormatting, first of four
        /// Predefined* collections; the collection object is passed by reference, not copied here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PredefinedColorScaleFormats")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedColorScaleFormats {
            get {
                return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TreeListView.PredefinedColorScaleFormatsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PredefinedColorScaleFormatsProperty, value);
            }
        }
        /// <summary>
        /// Second Predefined* collection, for TreeListView.PredefinedDataBarFormatsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PredefinedDataBarFormats")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedDataBarFormats {
            get {
                return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TreeListView.PredefinedDataBarFormatsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PredefinedDataBarFormatsProperty, value);
            }
        }
        /// <summary>
        /// Third Predefined* collection; assigning here replaces the whole collection reference
        /// rather than editing its items.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PredefinedFormats")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedFormats {
            get {
                return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TreeListView.PredefinedFormatsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PredefinedFormatsProperty, value);
            }
        }
        /// <summary>
        /// Last Predefined* collection, for TreeListView.PredefinedIconSetFormatsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PredefinedIconSetFormats")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedIconSetFormats {
            get {
                return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(TreeListView.PredefinedIconSetFormatsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PredefinedIconSetFormatsProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Print" wrapping TreeListView.PrintAllNodesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintAllNodes")]
        [System.ComponentModel.Category("Options Print")]
        public bool PrintAllNodes {
            get {
                return GetValue<bool>(TreeListView.PrintAllNodesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintAllNodesProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Print"; independent of AutoWidth.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintAutoWidth")]
        [System.ComponentModel.Category("Options Print")]
        public bool PrintAutoWidth {
            get {
                return GetValue<bool>(TreeListView.PrintAutoWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintAutoWidthProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Print"; PrintBandHeaderStyle just below is a separate Style member
        /// in "Appearance Print".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintBandHeaders")]
        [System.ComponentModel.Category("Options Print")]
        public bool PrintBandHeaders {
            get {
                return GetValue<bool>(TreeListView.PrintBandHeadersProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintBandHeadersProperty, value);
            }
        }
        /// <summary>
        /// A Style under "Appearance Print", a category distinct from both "Appearance " and
        /// "Options Print".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintBandHeaderStyle")]
        [System.ComponentModel.Category("Appearance Print")]
        public System.Windows.Style PrintBandHeaderStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.PrintBandHeaderStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintBandHeaderStyleProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Print" wrapping TreeListView.PrintColumnHeadersProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintColumnHeaders")]
        [System.ComponentModel.Category("Options Print")]
        public bool PrintColumnHeaders {
            get {
                return GetValue<bool>(TreeListView.PrintColumnHeadersProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintColumnHeadersProperty, value);
            }
        }
        /// <summary>
        /// A Style under "Appearance Print" wrapping TreeListView.PrintColumnHeaderStyleProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintColumnHeaderStyle")]
        [System.ComponentModel.Category("Appearance Print")]
        public System.Windows.Style PrintColumnHeaderStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.PrintColumnHeaderStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintColumnHeaderStyleProperty, value);
            }
        }
        /// <summary>
        /// A bool filed under "Appearance Print" rather than "Options Print", as is
        /// PrintNodeImages.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintExpandButtons")]
        [System.ComponentModel.Category("Appearance Print")]
        public bool PrintExpandButtons {
            get {
                return GetValue<bool>(TreeListView.PrintExpandButtonsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintExpandButtonsProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Print"; PrintNodeFooterStyle and PrintNodeFooterTemplate are
        /// separate members.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintNodeFooters")]
        [System.ComponentModel.Category("Options Print")]
        public bool PrintNodeFooters {
            get {
                return GetValue<bool>(TreeListView.PrintNodeFootersProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintNodeFootersProperty, value);
            }
        }
        /// <summary>
        /// A Style under "Appearance Print" wrapping TreeListView.PrintNodeFooterStyleProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintNodeFooterStyle")]
        [System.ComponentModel.Category("Appearance Print")]
        public System.Windows.Style PrintNodeFooterStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.PrintNodeFooterStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintNodeFooterStyleProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate under "Appearance Print" wrapping
        /// TreeListView.PrintNodeFooterTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintNodeFooterTemplate")]
        [System.ComponentModel.Category("Appearance Print")]
        public System.Windows.DataTemplate PrintNodeFooterTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.PrintNodeFooterTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintNodeFooterTemplateProperty, value);
            }
        }
        /// <summary>
        /// Second bool in "Appearance Print", wrapping TreeListView.PrintNodeImagesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintNodeImages")]
        [System.ComponentModel.Category("Appearance Print")]
        public bool PrintNodeImages {
            get {
                return GetValue<bool>(TreeListView.PrintNodeImagesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintNodeImagesProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate under "Appearance Print", last of the Print* members.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "PrintRowTemplate")]
        [System.ComponentModel.Category("Appearance Print")]
        public System.Windows.DataTemplate PrintRowTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.PrintRowTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.PrintRowTemplateProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping TreeListView.RestoreFocusOnExpandProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RestoreFocusOnExpand")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool RestoreFocusOnExpand {
            get {
                return GetValue<bool>(TreeListView.RestoreFocusOnExpandProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RestoreFocusOnExpandProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Behavior" wrapping
        /// TreeListView.RestoreTreeStateOnClearFilterProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RestoreTreeStateOnClearFilter")]
        [System.ComponentModel.Category("Options Behavior")]
        public bool RestoreTreeStateOnClearFilter {
            get {
                return GetValue<bool>(TreeListView.RestoreTreeStateOnClearFilterProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RestoreTreeStateOnClearFilterProperty, value);
            }
        }
        /// <summary>
        /// A double hidden by Browsable(false), like LeftDataAreaIndent.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RightDataAreaIndent")]
        [System.ComponentModel.Browsable(false)]
        public double RightDataAreaIndent {
            get {
                return GetValue<double>(TreeListView.RightDataAreaIndentProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RightDataAreaIndentProperty, value);
            }
        }
        /// <summary>
        /// Typed object, so any reference, boxed value type or null can be assigned; the getter
        /// asks GetValue for object, so callers receive no specific type and must cast the result
        /// themselves.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RootValue")]
        [System.ComponentModel.Category("Options Behavior")]
        public object RootValue {
            get {
                return GetValue<object>(TreeListView.RootValueProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RootValueProperty, value);
            }
        }
        /// <summary>
        /// A ControlTemplate under "Appearance " wrapping
        /// TreeListView.RowDecorationTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RowDecorationTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Controls.ControlTemplate RowDecorationTemplate {
            get {
                return GetValue<System.Windows.Controls.ControlTemplate>(TreeListView.RowDecorationTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RowDecorationTemplateProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate under "Appearance "; RowDetailsTemplateSelector, RowDetailsVisibilityMode
        /// and ActualRowDetailsTemplateSelector are three further separate fields.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RowDetailsTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate RowDetailsTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.RowDetailsTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RowDetailsTemplateProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplateSelector for TreeListView.RowDetailsTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RowDetailsTemplateSelector")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Controls.DataTemplateSelector RowDetailsTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.RowDetailsTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RowDetailsTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// A RowDetailsVisibilityMode enum with no Category attribute, unlike the two RowDetails
        /// template members above it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RowDetailsVisibilityMode")]
        public DevExpress.Xpf.Grid.RowDetailsVisibilityMode RowDetailsVisibilityMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.RowDetailsVisibilityMode>(TreeListView.RowDetailsVisibilityModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RowDetailsVisibilityModeProperty, value);
            }
        }
        /// <summary>
        /// A double under "Options View", not "Appearance "; forwarded with no bound check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RowIndent")]
        [System.ComponentModel.Category("Options View")]
        public double RowIndent {
            get {
                return GetValue<double>(TreeListView.RowIndentProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RowIndentProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplate under "Appearance " wrapping
        /// TreeListView.RowIndicatorContentTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RowIndicatorContentTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.DataTemplate RowIndicatorContentTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(TreeListView.RowIndicatorContentTemplateProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RowIndicatorContentTemplateProperty, value);
            }
        }
        /// <summary>
        /// A double under "Appearance "; values are forwarded unchecked.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RowMinHeight")]
        [System.ComponentModel.Category("Appearance ")]
        public double RowMinHeight {
            get {
                return GetValue<double>(TreeListView.RowMinHeightProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RowMinHeightProperty, value);
            }
        }
        /// <summary>
        /// A Thickness struct (Left, Top, Right, Bottom) hidden by Browsable(false) and
        /// EditorBrowsable(Never); it is not marked Obsolete, so code using it compiles without
        /// warnings.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RowPresenterMargin")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Thickness RowPresenterMargin {
            get {
                return GetValue<System.Windows.Thickness>(TreeListView.RowPresenterMarginProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RowPresenterMarginProperty, value);
            }
        }
        /// <summary>
        /// A Style under "Appearance "; independent of NodeFooterRowStyle and FooterRowStyle.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "RowStyle")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Style RowStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.RowStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.RowStyleProperty, value);
            }
        }
        /// <summary>
        /// A double, not a Duration like the conditional-formatting timings; nothing here converts
        /// units, so the number reaches TreeListView.ScrollAnimationDurationProperty as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ScrollAnimationDuration")]
        [System.ComponentModel.Category("Options View")]
        public double ScrollAnimationDuration {
            get {
                return GetValue<double>(TreeListView.ScrollAnimationDurationProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ScrollAnimationDurationProperty, value);
            }
        }
        /// <summary>
        /// A ScrollAnimationMode enum under "Options View".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ScrollAnimationMode")]
        [System.ComponentModel.Category("Options View")]
        public DevExpress.Xpf.Grid.ScrollAnimationMode ScrollAnimationMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.ScrollAnimationMode>(TreeListView.ScrollAnimationModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ScrollAnimationModeProperty, value);
            }
        }
        /// <summary>
        /// A Nullable of the DevExpress.Xpf.Core.ScrollBarAnnotationMode enum, so null is a legal
        /// value beside the enum members and is forwarded as null.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ScrollBarAnnotationMode")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Nullable<DevExpress.Xpf.Core.ScrollBarAnnotationMode> ScrollBarAnnotationMode {
            get {
                return GetValue<System.Nullable<DevExpress.Xpf.Core.ScrollBarAnnotationMode>>(TreeListView.ScrollBarAnnotationModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ScrollBarAnnotationModeProperty, value);
            }
        }
        /// <summary>
        /// A ScrollBarAnnotationsAppearance object from DevExpress.Xpf.Grid; the reference is
        /// forwarded as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ScrollBarAnnotationsAppearance")]
        [System.ComponentModel.Category("Appearance ")]
        public DevExpress.Xpf.Grid.ScrollBarAnnotationsAppearance ScrollBarAnnotationsAppearance {
            get {
                return GetValue<DevExpress.Xpf.Grid.ScrollBarAnnotationsAppearance>(TreeListView.ScrollBarAnnotationsAppearanceProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ScrollBarAnnotationsAppearanceProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Filter" wrapping TreeListView.ShowAutoFilterRowProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowAutoFilterRow")]
        [System.ComponentModel.Category("Options Filter")]
        public bool ShowAutoFilterRow {
            get {
                return GetValue<bool>(TreeListView.ShowAutoFilterRowProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowAutoFilterRowProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Bands" wrapping TreeListView.ShowBandsInCustomizationFormProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowBandsInCustomizationForm")]
        [System.ComponentModel.Category("Options Bands")]
        public bool ShowBandsInCustomizationForm {
            get {
                return GetValue<bool>(TreeListView.ShowBandsInCustomizationFormProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowBandsInCustomizationFormProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Bands"; the last member of that category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowBandsPanel")]
        [System.ComponentModel.Category("Options Bands")]
        public bool ShowBandsPanel {
            get {
                return GetValue<bool>(TreeListView.ShowBandsPanelProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowBandsPanelProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View"; CheckBoxFieldName, CheckBoxValueConverter and
        /// ImmediateUpdateCheckBoxState are separate fields.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowCheckboxes")]
        [System.ComponentModel.Category("Options View")]
        public bool ShowCheckboxes {
            get {
                return GetValue<bool>(TreeListView.ShowCheckboxesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowCheckboxesProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Filter" wrapping TreeListView.ShowCriteriaInAutoFilterRowProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowCriteriaInAutoFilterRow")]
        [System.ComponentModel.Category("Options Filter")]
        public bool ShowCriteriaInAutoFilterRow {
            get {
                return GetValue<bool>(TreeListView.ShowCriteriaInAutoFilterRowProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowCriteriaInAutoFilterRowProperty, value);
            }
        }
        /// <summary>
        /// The only member whose category is "View", a label different from "Options View" used by
        /// its neighbours, so property grids list it in a group of its own.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowDataNavigator")]
        [System.ComponentModel.Category("View")]
        public bool ShowDataNavigator {
            get {
                return GetValue<bool>(TreeListView.ShowDataNavigatorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowDataNavigatorProperty, value);
            }
        }
        /// <summary>
        /// First of four ShowEditForm* bools in "Editing"; each wraps its own field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormOnDoubleClick")]
        [System.ComponentModel.Category("Editing")]
        public bool ShowEditFormOnDoubleClick {
            get {
                return GetValue<bool>(TreeListView.ShowEditFormOnDoubleClickProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowEditFormOnDoubleClickProperty, value);
            }
        }
        /// <summary>
        /// Second ShowEditForm* bool, wrapping TreeListView.ShowEditFormOnEnterKeyProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormOnEnterKey")]
        [System.ComponentModel.Category("Editing")]
        public bool ShowEditFormOnEnterKey {
            get {
                return GetValue<bool>(TreeListView.ShowEditFormOnEnterKeyProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowEditFormOnEnterKeyProperty, value);
            }
        }
        /// <summary>
        /// Third ShowEditForm* bool, wrapping TreeListView.ShowEditFormOnF2KeyProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormOnF2Key")]
        [System.ComponentModel.Category("Editing")]
        public bool ShowEditFormOnF2Key {
            get {
                return GetValue<bool>(TreeListView.ShowEditFormOnF2KeyProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowEditFormOnF2KeyProperty, value);
            }
        }
        /// <summary>
        /// Last ShowEditForm* bool, wrapping TreeListView.ShowEditFormUpdateCancelButtonsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowEditFormUpdateCancelButtons")]
        [System.ComponentModel.Category("Editing")]
        public bool ShowEditFormUpdateCancelButtons {
            get {
                return GetValue<bool>(TreeListView.ShowEditFormUpdateCancelButtonsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowEditFormUpdateCancelButtonsProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View"; PrintExpandButtons is a separate field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowExpandButtons")]
        [System.ComponentModel.Category("Options View")]
        public bool ShowExpandButtons {
            get {
                return GetValue<bool>(TreeListView.ShowExpandButtonsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowExpandButtonsProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View" wrapping TreeListView.ShowHorizontalLinesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowHorizontalLines")]
        [System.ComponentModel.Category("Options View")]
        public bool ShowHorizontalLines {
            get {
                return GetValue<bool>(TreeListView.ShowHorizontalLinesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowHorizontalLinesProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View"; ActualShowIndicator is a separate field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowIndicator")]
        [System.ComponentModel.Category("Options View")]
        public bool ShowIndicator {
            get {
                return GetValue<bool>(TreeListView.ShowIndicatorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowIndicatorProperty, value);
            }
        }
        /// <summary>
        /// A bool filed under "Appearance " while the neighbouring Show* bools are in "Options
        /// View".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowNodeFooters")]
        [System.ComponentModel.Category("Appearance ")]
        public bool ShowNodeFooters {
            get {
                return GetValue<bool>(TreeListView.ShowNodeFootersProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowNodeFootersProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View" wrapping TreeListView.ShowNodeImagesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowNodeImages")]
        [System.ComponentModel.Category("Options View")]
        public bool ShowNodeImages {
            get {
                return GetValue<bool>(TreeListView.ShowNodeImagesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowNodeImagesProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View" wrapping TreeListView.ShowRootIndentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowRootIndent")]
        [System.ComponentModel.Category("Options View")]
        public bool ShowRootIndent {
            get {
                return GetValue<bool>(TreeListView.ShowRootIndentProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowRootIndentProperty, value);
            }
        }
        /// <summary>
        /// Typed DefaultBoolean from DevExpress.Utils, an enum rather than Nullable&lt;bool&gt;; an
        /// enum accepts any value of its underlying integer type, so undefined casts are forwarded
        /// too.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowTreeIndentAsCellPart")]
        [System.ComponentModel.Category("Appearance ")]
        public DevExpress.Utils.DefaultBoolean ShowTreeIndentAsCellPart {
            get {
                return GetValue<DevExpress.Utils.DefaultBoolean>(TreeListView.ShowTreeIndentAsCellPartProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowTreeIndentAsCellPartProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options View" wrapping TreeListView.ShowVerticalLinesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowVerticalLines")]
        [System.ComponentModel.Category("Options View")]
        public bool ShowVerticalLines {
            get {
                return GetValue<bool>(TreeListView.ShowVerticalLinesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowVerticalLinesProperty, value);
            }
        }
        /// <summary>
        /// A double under "Appearance "; no threshold check is made here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "SwitchToCompactModeWidth")]
        [System.ComponentModel.Category("Appearance ")]
        public double SwitchToCompactModeWidth {
            get {
                return GetValue<double>(TreeListView.SwitchToCompactModeWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.SwitchToCompactModeWidthProperty, value);
            }
        }
        /// <summary>
        /// A string under "Appearance ", whereas the other *FieldName members in this class are in
        /// "Options Behavior".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "TreeColumnFieldName")]
        [System.ComponentModel.Category("Appearance ")]
        public string TreeColumnFieldName {
            get {
                return GetValue<string>(TreeListView.TreeColumnFieldNameProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.TreeColumnFieldNameProperty, value);
            }
        }
        /// <summary>
        /// A TreeDerivationMode enum under "Options Behavior".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "TreeDerivationMode")]
        [System.ComponentModel.Category("Options Behavior")]
        public DevExpress.Xpf.Grid.TreeDerivationMode TreeDerivationMode {
            get {
                return GetValue<DevExpress.Xpf.Grid.TreeDerivationMode>(TreeListView.TreeDerivationModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.TreeDerivationModeProperty, value);
            }
        }
        /// <summary>
        /// A TreeListLineStyle enum under "Options View".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "TreeLineStyle")]
        [System.ComponentModel.Category("Options View")]
        public DevExpress.Xpf.Grid.TreeListLineStyle TreeLineStyle {
            get {
                return GetValue<DevExpress.Xpf.Grid.TreeListLineStyle>(TreeListView.TreeLineStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.TreeLineStyleProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Conditional Formatting", the last member of that category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "UseConstantDataBarAnimationSpeed")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public bool UseConstantDataBarAnimationSpeed {
            get {
                return GetValue<bool>(TreeListView.UseConstantDataBarAnimationSpeedProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.UseConstantDataBarAnimationSpeedProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Appearance "; EvenRowBackground is the separate Brush field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "UseEvenRowBackground")]
        [System.ComponentModel.Category("Appearance ")]
        public bool UseEvenRowBackground {
            get {
                return GetValue<bool>(TreeListView.UseEvenRowBackgroundProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.UseEvenRowBackgroundProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Options Selection", the only member of that category shown in designers,
        /// since MultiSelectMode shares it but is Browsable(false).
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "UseIndicatorForSelection")]
        [System.ComponentModel.Category("Options Selection")]
        public bool UseIndicatorForSelection {
            get {
                return GetValue<bool>(TreeListView.UseIndicatorForSelectionProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.UseIndicatorForSelectionProperty, value);
            }
        }
        /// <summary>
        /// A Nullable of the UseLightweightTemplates enum; type and member share a name, so both
        /// are written fully qualified, and null is forwarded as null.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "UseLightweightTemplates")]
        [System.ComponentModel.Category("Options View")]
        public System.Nullable<DevExpress.Xpf.Grid.UseLightweightTemplates> UseLightweightTemplates {
            get {
                return GetValue<System.Nullable<DevExpress.Xpf.Grid.UseLightweightTemplates>>(TreeListView.UseLightweightTemplatesProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.UseLightweightTemplatesProperty, value);
            }
        }
        /// <summary>
        /// Closes the first alphabetical run; a ScrollBarVisibility enum with no Category, like
        /// HorizontalScrollbarVisibility.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "VerticalScrollbarVisibility")]
        public System.Windows.Controls.ScrollBarVisibility VerticalScrollbarVisibility {
            get {
                return GetValue<System.Windows.Controls.ScrollBarVisibility>(TreeListView.VerticalScrollbarVisibilityProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.VerticalScrollbarVisibilityProperty, value);
            }
        }
        /// <summary>
        /// Opens the second alphabetical run; like most members there it has only the description
        /// attribute, so designers show it in the default category. It is a Brush separate from
        /// AlternateRowBackground.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ActualAlternateRowBackground")]
        public System.Windows.Media.Brush ActualAlternateRowBackground {
            get {
                return GetValue<System.Windows.Media.Brush>(TreeListView.ActualAlternateRowBackgroundProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ActualAlternateRowBackgroundProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplateSelector for TreeListView.ActualDataRowTemplateSelectorProperty, separate
        /// from DataRowTemplateSelector; the setter writes this field directly.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ActualDataRowTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ActualDataRowTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.ActualDataRowTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ActualDataRowTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplateSelector wrapping
        /// TreeListView.ActualGroupFooterRowTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ActualGroupFooterRowTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ActualGroupFooterRowTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.ActualGroupFooterRowTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ActualGroupFooterRowTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplateSelector for
        /// TreeListView.ActualGroupFooterSummaryItemTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ActualGroupFooterSummaryItemTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ActualGroupFooterSummaryItemTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.ActualGroupFooterSummaryItemTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ActualGroupFooterSummaryItemTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// A double for TreeListView.ActualIndicatorWidthProperty; distinct from IndicatorWidth and
        /// IndicatorHeaderWidth.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ActualIndicatorWidth")]
        public double ActualIndicatorWidth {
            get {
                return GetValue<double>(TreeListView.ActualIndicatorWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ActualIndicatorWidthProperty, value);
            }
        }
        /// <summary>
        /// A DataTemplateSelector for TreeListView.ActualRowDetailsTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ActualRowDetailsTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ActualRowDetailsTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(TreeListView.ActualRowDetailsTemplateSelectorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ActualRowDetailsTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// A bool for TreeListView.ActualShowIndicatorProperty; distinct from ShowIndicator.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ActualShowIndicator")]
        public bool ActualShowIndicator {
            get {
                return GetValue<bool>(TreeListView.ActualShowIndicatorProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ActualShowIndicatorProperty, value);
            }
        }
        /// <summary>
        /// A double, first of the three Fixed*ContentWidth members (Left, None, Right).
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FixedLeftContentWidth")]
        public double FixedLeftContentWidth {
            get {
                return GetValue<double>(TreeListView.FixedLeftContentWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FixedLeftContentWidthProperty, value);
            }
        }
        /// <summary>
        /// An IList&lt;ColumnBase&gt; under "Options Layout"; the list reference is forwarded as
        /// is, and this class neither copies it nor inspects its items.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FixedLeftVisibleColumns")]
        [System.ComponentModel.Category("Options Layout")]
        public System.Collections.Generic.IList<DevExpress.Xpf.Grid.ColumnBase> FixedLeftVisibleColumns {
            get {
                return GetValue<System.Collections.Generic.IList<DevExpress.Xpf.Grid.ColumnBase>>(TreeListView.FixedLeftVisibleColumnsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FixedLeftVisibleColumnsProperty, value);
            }
        }
        /// <summary>
        /// A double for the None position of the Fixed*ContentWidth trio.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FixedNoneContentWidth")]
        public double FixedNoneContentWidth {
            get {
                return GetValue<double>(TreeListView.FixedNoneContentWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FixedNoneContentWidthProperty, value);
            }
        }
        /// <summary>
        /// An IList&lt;ColumnBase&gt; under "Options Layout" for the None position.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FixedNoneVisibleColumns")]
        [System.ComponentModel.Category("Options Layout")]
        public System.Collections.Generic.IList<DevExpress.Xpf.Grid.ColumnBase> FixedNoneVisibleColumns {
            get {
                return GetValue<System.Collections.Generic.IList<DevExpress.Xpf.Grid.ColumnBase>>(TreeListView.FixedNoneVisibleColumnsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FixedNoneVisibleColumnsProperty, value);
            }
        }
        /// <summary>
        /// A double, last of the Fixed*ContentWidth trio.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FixedRightContentWidth")]
        public double FixedRightContentWidth {
            get {
                return GetValue<double>(TreeListView.FixedRightContentWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FixedRightContentWidthProperty, value);
            }
        }
        /// <summary>
        /// An IList&lt;ColumnBase&gt; under "Options Layout" for the Right position.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FixedRightVisibleColumns")]
        [System.ComponentModel.Category("Options Layout")]
        public System.Collections.Generic.IList<DevExpress.Xpf.Grid.ColumnBase> FixedRightVisibleColumns {
            get {
                return GetValue<System.Collections.Generic.IList<DevExpress.Xpf.Grid.ColumnBase>>(TreeListView.FixedRightVisibleColumnsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FixedRightVisibleColumnsProperty, value);
            }
        }
        /// <summary>
        /// A Style with no Category; separate from NodeFooterRowStyle.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FooterRowStyle")]
        public System.Windows.Style FooterRowStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.FooterRowStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FooterRowStyleProperty, value);
            }
        }
        /// <summary>
        /// A Style with no Category; separate from NodeFooterSummaryContentStyle.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "FooterSummaryContentStyle")]
        public System.Windows.Style FooterSummaryContentStyle {
            get {
                return GetValue<System.Windows.Style>(TreeListView.FooterSummaryContentStyleProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.FooterSummaryContentStyleProperty, value);
            }
        }
        /// <summary>
        /// A double for TreeListView.HorizontalViewportProperty, forwarded with no bound check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "HorizontalViewport")]
        public double HorizontalViewport {
            get {
                return GetValue<double>(TreeListView.HorizontalViewportProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.HorizontalViewportProperty, value);
            }
        }
        /// <summary>
        /// A double for TreeListView.IndicatorHeaderWidthProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "IndicatorHeaderWidth")]
        public double IndicatorHeaderWidth {
            get {
                return GetValue<double>(TreeListView.IndicatorHeaderWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.IndicatorHeaderWidthProperty, value);
            }
        }
        /// <summary>
        /// A bool under "Appearance ", one of the few members in the second run that has a
        /// Category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "IsCompactMode")]
        [System.ComponentModel.Category("Appearance ")]
        public bool IsCompactMode {
            get {
                return GetValue<bool>(TreeListView.IsCompactModeProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.IsCompactModeProperty, value);
            }
        }
        /// <summary>
        /// A Thickness hidden by Browsable(false).
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ScrollingHeaderVirtualizationMargin")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Thickness ScrollingHeaderVirtualizationMargin {
            get {
                return GetValue<System.Windows.Thickness>(TreeListView.ScrollingHeaderVirtualizationMarginProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ScrollingHeaderVirtualizationMarginProperty, value);
            }
        }
        /// <summary>
        /// A Thickness hidden by Browsable(false); independent of
        /// ScrollingHeaderVirtualizationMargin.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ScrollingVirtualizationMargin")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Thickness ScrollingVirtualizationMargin {
            get {
                return GetValue<System.Windows.Thickness>(TreeListView.ScrollingVirtualizationMarginProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ScrollingVirtualizationMarginProperty, value);
            }
        }
        /// <summary>
        /// A bool with no Category, wrapping TreeListView.ShowTotalSummaryIndicatorIndentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "ShowTotalSummaryIndicatorIndent")]
        public bool ShowTotalSummaryIndicatorIndent {
            get {
                return GetValue<bool>(TreeListView.ShowTotalSummaryIndicatorIndentProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.ShowTotalSummaryIndicatorIndentProperty, value);
            }
        }
        /// <summary>
        /// A double for TreeListView.TotalGroupAreaIndentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "TotalGroupAreaIndent")]
        public double TotalGroupAreaIndent {
            get {
                return GetValue<double>(TreeListView.TotalGroupAreaIndentProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.TotalGroupAreaIndentProperty, value);
            }
        }
        /// <summary>
        /// A double for TreeListView.TotalSummaryFixedNoneContentWidthProperty;
        /// FixedNoneContentWidth is a separate field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "TotalSummaryFixedNoneContentWidth")]
        public double TotalSummaryFixedNoneContentWidth {
            get {
                return GetValue<double>(TreeListView.TotalSummaryFixedNoneContentWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.TotalSummaryFixedNoneContentWidthProperty, value);
            }
        }
        /// <summary>
        /// A double hidden by Browsable(false) and EditorBrowsable(Never); spelled ScrollBar with a
        /// capital B, unlike VerticalScrollbarVisibility.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "VerticalScrollBarWidth")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public double VerticalScrollBarWidth {
            get {
                return GetValue<double>(TreeListView.VerticalScrollBarWidthProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.VerticalScrollBarWidthProperty, value);
            }
        }
        /// <summary>
        /// Last member: an IList&lt;ColumnBase&gt; under "Options Layout", separate from the three
        /// Fixed*VisibleColumns lists; this class keeps no link between them.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TreeListView), "VisibleColumns")]
        [System.ComponentModel.Category("Options Layout")]
        public System.Collections.Generic.IList<DevExpress.Xpf.Grid.ColumnBase> VisibleColumns {
            get {
                return GetValue<System.Collections.Generic.IList<DevExpress.Xpf.Grid.ColumnBase>>(TreeListView.VisibleColumnsProperty, typeof(TreeListView));
            }
            set {
                SetValue(TreeListView.VisibleColumnsProperty, value);
            }
        }
    }
}
