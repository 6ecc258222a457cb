/*
 * Gives typed style code a strongly typed view of PivotGridField's dependency properties. Each CLR
 * property here wraps one PivotGridField identifier, such as AreaProperty or WidthProperty. Reads
 * go to the inherited GetValue<T>, called with that identifier and typeof(PivotGridField). Writes
 * go to the inherited SetValue, called with the same identifier and the incoming value. The class
 * declares no fields, so it adds no state beyond what those two inherited members manage. The
 * attributes on each property affect only design-time presentation and name the matching
 * PivotGridField member. No order of calls is required between the properties.
 */
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using DevExpress.Data;
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    /// <summary>
    /// Inherits from DXFrameworkContentElementTriggerExtension. The GetValue&lt;T&gt;(identifier,
    /// ownerType) and SetValue(identifier, value) members that every accessor below calls are not
    /// declared in this class, so they come from that base. No fields are declared here. Every read
    /// and write therefore ends in those two inherited calls, and changing how values are stored
    /// means changing the base, not this file.
    /// </summary>
    public class PivotGridFieldTriggerExtension : DXFrameworkContentElementTriggerExtension {
        /// <summary>
        /// The public parameterless constructor lets XAML or reflection create the type without
        /// arguments. It assigns nothing, so a new instance starts with no values written through
        /// any wrapper. What a getter returns before its first write is decided by the inherited
        /// GetValue.
        /// </summary>
        public PivotGridFieldTriggerExtension() { }
                #region AllowDrag
        /// <summary>
        /// Typed as bool? rather than bool, so a caller can assign null as well as true or false.
        /// AllowDragInCustomizationForm, AllowExpand, AllowFilter, AllowSort and AllowSortBySummary
        /// follow the same nullable pattern. AllowHide and AllowUnboundExpressionEditor use plain
        /// bool and cannot carry null.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AllowDrag"),
        Category("Customization Options")
        ]
        public bool? AllowDrag {
            // The type argument bool? fixes the CLR type the caller sees. It has to match the
            // property's declared type, or the getter no longer returns what the property
            // promises. The second argument, typeof(PivotGridField), is passed on every read in
            // this class.
            get { return GetValue<bool?>(PivotGridField.AllowDragProperty, typeof(PivotGridField)); }
            // The setter passes the same AllowDragProperty identifier that the getter reads. If
            // the two accessors ever named different identifiers, the code would still compile,
            // but a value written here would not be the one a later read returns.
            set { SetValue(PivotGridField.AllowDragProperty, value); }
        }
        #endregion
        #region AllowDragInCustomizationForm
        /// <summary>
        /// Category strings group properties in a property grid by their exact text. This entry
        /// therefore joins AllowDrag and the other members tagged Customization Options in one
        /// group.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AllowDragInCustomizationForm"),
        Category("Customization Options")
        ]
        public bool? AllowDragInCustomizationForm {
            // The read side uses the AllowDragInCustomizationFormProperty identifier, not
            // AllowDragProperty. The two names differ only by a suffix, so check both accessors
            // whenever either region is edited.
            get { return GetValue<bool?>(PivotGridField.AllowDragInCustomizationFormProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AllowDragInCustomizationFormProperty, value); }
        }
        #endregion
        #region AllowedAreas
        /// <summary>
        /// Unlike the nullable Allow... flags around it, this wrapper is typed FieldAllowedAreas
        /// and sits under Behaviour rather than Customization Options. Its category places it in a
        /// different property-grid group from its alphabetical neighbours.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AllowedAreas"),
        Category("Behaviour")
        ]
        public FieldAllowedAreas AllowedAreas {
            // Assigning a FieldAllowedAreas value calls
            // SetValue(PivotGridField.AllowedAreasProperty, value). A later read asks
            // GetValue<FieldAllowedAreas> for that same identifier, so both directions stay on one
            // PivotGridField property.
            get { return GetValue<FieldAllowedAreas>(PivotGridField.AllowedAreasProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AllowedAreasProperty, value); }
        }
        #endregion
        #region AllowExpand
        /// <summary>
        /// Another bool? wrapper in Customization Options. Its get and set repeat the AllowDrag
        /// shape and differ only in the AllowExpandProperty identifier.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AllowExpand"),
        Category("Customization Options")
        ]
        public bool? AllowExpand {
            get { return GetValue<bool?>(PivotGridField.AllowExpandProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AllowExpandProperty, value); }
        }
        #endregion
        #region AllowFilter
        /// <summary>
        /// To add a wrapper like this one, copy a region and then change five things together: the
        /// attribute's member name, the Category, the property type, the GetValue type argument and
        /// both identifiers. A stale identifier still compiles, but it reads or writes a different
        /// PivotGridField property.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AllowFilter"),
        Category("Customization Options")
        ]
        public bool? AllowFilter {
            get { return GetValue<bool?>(PivotGridField.AllowFilterProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AllowFilterProperty, value); }
        }
        #endregion
        #region AllowHide
        /// <summary>
        /// This is plain bool, so unlike the bool? wrappers nearby it cannot be cleared to null.
        /// Code that handles the Allow... options generically has to treat this one and
        /// AllowUnboundExpressionEditor separately.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AllowHide"),
        Category("Customization Options")
        ]
        public bool AllowHide {
            // GetValue<bool> is asked for a non-nullable result. What it yields when nothing has
            // been written for AllowHideProperty is decided by the inherited implementation, not
            // by this accessor.
            get { return GetValue<bool>(PivotGridField.AllowHideProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AllowHideProperty, value); }
        }
        #endregion
        #region AllowSort
        /// <summary>
        /// A nullable flag in Customization Options. null, true and false all pass through the
        /// setter to SetValue unchanged.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AllowSort"),
        Category("Customization Options")
        ]
        public bool? AllowSort {
            get { return GetValue<bool?>(PivotGridField.AllowSortProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AllowSortProperty, value); }
        }
        #endregion
        #region AllowSortBySummary
        /// <summary>
        /// A separate bool? wrapper on AllowSortBySummaryProperty. Setting AllowSort does not
        /// change it, and no link between the two exists in this class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AllowSortBySummary"),
        Category("Customization Options")
        ]
        public bool? AllowSortBySummary {
            get { return GetValue<bool?>(PivotGridField.AllowSortBySummaryProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AllowSortBySummaryProperty, value); }
        }
        #endregion
        #region AllowUnboundExpressionEditor
        /// <summary>
        /// Plain bool, like AllowHide, even though it sits among bool? entries in the same
        /// category. Its getter asks GetValue&lt;bool&gt;, so a null can never come back through
        /// this property.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AllowUnboundExpressionEditor"),
        Category("Customization Options")
        ]
        public bool AllowUnboundExpressionEditor {
            get { return GetValue<bool>(PivotGridField.AllowUnboundExpressionEditorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AllowUnboundExpressionEditorProperty, value); }
        }
        #endregion
        #region Area
        /// <summary>
        /// Area is grouped under Data, while AreaIndex, declared just below, is grouped under
        /// Behaviour. A property grid shows them in different sections even though they sit next to
        /// each other here.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "Area"),
        Category("Data")
        ]
        public FieldArea Area {
            // GetValue<FieldArea> reads AreaProperty, and the setter writes the same identifier.
            // This class keeps no cached copy, so each read goes back to the inherited GetValue.
            get { return GetValue<FieldArea>(PivotGridField.AreaProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AreaProperty, value); }
        }
        #endregion
        #region AreaIndex
        /// <summary>
        /// An int wrapper in Behaviour. Setting AreaIndex = 2 calls
        /// SetValue(PivotGridField.AreaIndexProperty, 2).
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AreaIndex"),
        Category("Behaviour")
        ]
        public int AreaIndex {
            // No range check happens in this class. Negative numbers, zero and int.MaxValue reach
            // SetValue exactly as assigned, so any limit on the index is enforced outside this
            // file.
            get { return GetValue<int>(PivotGridField.AreaIndexProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AreaIndexProperty, value); }
        }
        #endregion
        #region AutoPopulatedProperties
        /// <summary>
        /// Typed as string[]. The array reference is handed to SetValue as is, and this class makes
        /// no copy of its own. A null array is forwarded unchanged.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "AutoPopulatedProperties"),
        Category("Behaviour")
        ]
        public string[] AutoPopulatedProperties {
            // GetValue<string[]> returns whatever array reference the inherited lookup holds for
            // AutoPopulatedPropertiesProperty. This wrapper does not inspect or filter its
            // elements.
            get { return GetValue<string[]>(PivotGridField.AutoPopulatedPropertiesProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.AutoPopulatedPropertiesProperty, value); }
        }
        #endregion
        #region BestFitArea
        /// <summary>
        /// The first of three entries under BestFit Options, together with BestFitMaxRowCount and
        /// BestFitMode. They are independent wrappers, and writing one does not touch the other two
        /// here.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "BestFitArea"),
        Category("BestFit Options")
        ]
        public FieldBestFitArea BestFitArea {
            get { return GetValue<FieldBestFitArea>(PivotGridField.BestFitAreaProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.BestFitAreaProperty, value); }
        }
        #endregion
        #region BestFitMaxRowCount
        /// <summary>
        /// An int under BestFit Options. A value such as 0 or -1 goes to SetValue as given, so any
        /// minimum on the row count is applied outside this class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "BestFitMaxRowCount"),
        Category("BestFit Options")
        ]
        public int BestFitMaxRowCount {
            get { return GetValue<int>(PivotGridField.BestFitMaxRowCountProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.BestFitMaxRowCountProperty, value); }
        }
        #endregion
        #region BestFitMode
        /// <summary>
        /// The property and its type share the name BestFitMode. In the type argument of
        /// GetValue&lt;BestFitMode&gt;, C# resolves the bare name to the type, so the accessor
        /// compiles without qualification.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "BestFitMode"),
        Category("BestFit Options")
        ]
        public BestFitMode BestFitMode {
            get { return GetValue<BestFitMode>(PivotGridField.BestFitModeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.BestFitModeProperty, value); }
        }
        #endregion
        #region CalculateHiddenSummaries
        /// <summary>
        /// A plain bool under Data. Reads and writes both use CalculateHiddenSummariesProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "CalculateHiddenSummaries"),
        Category("Data")
        ]
        public bool CalculateHiddenSummaries {
            get { return GetValue<bool>(PivotGridField.CalculateHiddenSummariesProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.CalculateHiddenSummariesProperty, value); }
        }
        #endregion
        #region Caption
        /// <summary>
        /// String wrappers such as Caption accept null and the empty string alike. This class
        /// forwards either one to SetValue without trimming or replacing it.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "Caption"),
        Category("Appearance")
        ]
        public string Caption {
            // GetValue<string> returns the stored reference for CaptionProperty, and no fallback
            // text is chosen in this getter.
            get { return GetValue<string>(PivotGridField.CaptionProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.CaptionProperty, value); }
        }
        #endregion
        #region CellFormat
        /// <summary>
        /// Format strings like CellFormat are kept as plain text here. No validation happens in
        /// this class, so the setter accepts any pattern, well-formed or not.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "CellFormat"),
        Category("Appearance")
        ]
        public string CellFormat {
            get { return GetValue<string>(PivotGridField.CellFormatProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.CellFormatProperty, value); }
        }
        #endregion
        #region CellTemplate
        /// <summary>
        /// CellTemplate and CellTemplateSelector, which follows, wrap two separate identifiers.
        /// Setting one leaves the other as it was in this class, so a trigger can set either one or
        /// both.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "CellTemplate"),
        Category("Templates")
        ]
        public DataTemplate CellTemplate {
            // A DataTemplate is passed by reference to SetValue. This wrapper neither clones nor
            // seals it.
            get { return GetValue<DataTemplate>(PivotGridField.CellTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.CellTemplateProperty, value); }
        }
        #endregion
        #region CellTemplateSelector
        /// <summary>
        /// The selector counterpart of CellTemplate. It takes any DataTemplateSelector subclass,
        /// because the declared type is the WPF base class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "CellTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector CellTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.CellTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.CellTemplateSelectorProperty, value); }
        }
        #endregion
        #region DisplayFolder
        /// <summary>
        /// A string under Appearance, with no formatting or splitting applied here. The value is
        /// forwarded exactly as written.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "DisplayFolder"),
        Category("Appearance")
        ]
        public string DisplayFolder {
            get { return GetValue<string>(PivotGridField.DisplayFolderProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.DisplayFolderProperty, value); }
        }
        #endregion
        #region DropDownFilterListSize
        /// <summary>
        /// Marked Browsable(false) instead of carrying a Category. A property grid hides it, but
        /// code can still read and write it.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "DropDownFilterListSize"),
        Browsable(false)
        ]
        public Size DropDownFilterListSize {
            // The type is the System.Windows.Size struct, so the caller's value is copied on
            // assignment. Changing the caller's Size afterwards does not affect what was passed to
            // SetValue.
            get { return GetValue<Size>(PivotGridField.DropDownFilterListSizeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.DropDownFilterListSizeProperty, value); }
        }
        #endregion
        #region EmptyCellText
        /// <summary>
        /// EmptyCellText and EmptyValueText, which follows, are distinct identifiers despite their
        /// similar names. Swapping them in either accessor would silently cross the two settings.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "EmptyCellText"),
        Category("Appearance")
        ]
        public string EmptyCellText {
            // Reads EmptyCellTextProperty only. The sibling EmptyValueText is never consulted by
            // this getter.
            get { return GetValue<string>(PivotGridField.EmptyCellTextProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.EmptyCellTextProperty, value); }
        }
        #endregion
        #region EmptyValueText
        [
        DXTypedStyleDescription(typeof(PivotGridField), "EmptyValueText"),
        Category("Appearance")
        ]
        public string EmptyValueText {
            // Writes to EmptyValueTextProperty. Null, the empty string and any other text are all
            // forwarded as assigned.
            get { return GetValue<string>(PivotGridField.EmptyValueTextProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.EmptyValueTextProperty, value); }
        }
        #endregion
        #region ExpandedInFieldsGroup
        /// <summary>
        /// A plain bool under Data. Reads and writes both target ExpandedInFieldsGroupProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ExpandedInFieldsGroup"),
        Category("Data")
        ]
        public bool ExpandedInFieldsGroup {
            get { return GetValue<bool>(PivotGridField.ExpandedInFieldsGroupProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ExpandedInFieldsGroupProperty, value); }
        }
        #endregion
        #region FieldFilterValues
        /// <summary>
        /// Typed as the non-generic IEnumerable, which is why System.Collections is imported. Any
        /// sequence can be assigned, including an array or list of mixed values.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "FieldFilterValues"),
        Category("Data")
        ]
        public IEnumerable FieldFilterValues {
            // The getter returns the same non-generic static type. Callers get no element type and
            // must cast each item themselves.
            get { return GetValue<IEnumerable>(PivotGridField.FieldFilterValuesProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.FieldFilterValuesProperty, value); }
        }
        #endregion
        #region FieldName
        /// <summary>
        /// A string under Data. This class does not check it against any data source, so an unknown
        /// name is accepted by the setter.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "FieldName"),
        Category("Data")
        ]
        public string FieldName {
            get { return GetValue<string>(PivotGridField.FieldNameProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.FieldNameProperty, value); }
        }
        #endregion
        #region FilterType
        /// <summary>
        /// A FieldFilterType wrapper under Data. Get and set both use FilterTypeProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "FilterType"),
        Category("Data")
        ]
        public FieldFilterType FilterType {
            get { return GetValue<FieldFilterType>(PivotGridField.FilterTypeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.FilterTypeProperty, value); }
        }
        #endregion
        #region GrandTotalCellFormat
        /// <summary>
        /// GrandTotalCellFormat and CellFormat above use separate identifiers. Setting one never
        /// fills in the other in this class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "GrandTotalCellFormat"),
        Category("Appearance")
        ]
        public string GrandTotalCellFormat {
            get { return GetValue<string>(PivotGridField.GrandTotalCellFormatProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.GrandTotalCellFormatProperty, value); }
        }
        #endregion
        #region GrandTotalText
        /// <summary>
        /// A text wrapper under Appearance. Null and empty strings are passed on unchanged.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "GrandTotalText"),
        Category("Appearance")
        ]
        public string GrandTotalText {
            get { return GetValue<string>(PivotGridField.GrandTotalTextProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.GrandTotalTextProperty, value); }
        }
        #endregion
        #region Group
        /// <summary>
        /// Group holds a PivotGridGroup object reference. GroupName further down is a string, and
        /// GroupIndex is an int. This class keeps no link among the three, and each is set on its
        /// own identifier.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "Group"),
        Category("Behaviour")
        ]
        public PivotGridGroup Group {
            // Assigning null passes null to SetValue for GroupProperty. The setter itself adds no
            // null check.
            get { return GetValue<PivotGridGroup>(PivotGridField.GroupProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.GroupProperty, value); }
        }
        #endregion
        #region GroupIndex
        /// <summary>
        /// GroupIndex is categorised Data, while Group and GroupName are Behaviour. The three
        /// appear in different sections of a property grid.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "GroupIndex"),
        Category("Data")
        ]
        public int GroupIndex {
            get { return GetValue<int>(PivotGridField.GroupIndexProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.GroupIndexProperty, value); }
        }
        #endregion
        #region GroupInterval
        /// <summary>
        /// A FieldGroupInterval wrapper under Behaviour. It is independent of
        /// GroupIntervalNumericRange, which follows.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "GroupInterval"),
        Category("Behaviour")
        ]
        public FieldGroupInterval GroupInterval {
            get { return GetValue<FieldGroupInterval>(PivotGridField.GroupIntervalProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.GroupIntervalProperty, value); }
        }
        #endregion
        #region GroupIntervalNumericRange
        /// <summary>
        /// An int companion to GroupInterval, held on its own identifier. This class does not tie
        /// the two together.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "GroupIntervalNumericRange"),
        Category("Behaviour")
        ]
        public int GroupIntervalNumericRange {
            // Setting GroupIntervalNumericRange = 10 passes 10 with
            // GroupIntervalNumericRangeProperty. A value of 0 or below is not rejected here.
            get { return GetValue<int>(PivotGridField.GroupIntervalNumericRangeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.GroupIntervalNumericRangeProperty, value); }
        }
        #endregion
        #region GroupName
        /// <summary>
        /// A string under Behaviour. Matching this name to a PivotGridGroup is not done in this
        /// class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "GroupName"),
        Category("Behaviour")
        ]
        public string GroupName {
            get { return GetValue<string>(PivotGridField.GroupNameProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.GroupNameProperty, value); }
        }
        #endregion
        #region HeaderContentStyle
        /// <summary>
        /// Takes a System.Windows.Style by reference. This wrapper does not compare the style's
        /// TargetType with anything, so the setter accepts a Style built for any element type.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HeaderContentStyle"),
        Category("Appearance")
        ]
        public Style HeaderContentStyle {
            get { return GetValue<Style>(PivotGridField.HeaderContentStyleProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HeaderContentStyleProperty, value); }
        }
        #endregion
        #region HeaderImage
        /// <summary>
        /// Carries only the description attribute and no Category. A property grid therefore lists
        /// it under its default group rather than Appearance. The same holds for KpiGraphic,
        /// ShowInPrefilter, TreeViewHeaderImage, ActualKpiGraphic and KpiType.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HeaderImage")
        ]
        public ImageSource HeaderImage {
            // ImageSource is the abstract WPF base for bitmaps and drawings, so any derived image
            // type can be assigned here.
            get { return GetValue<ImageSource>(PivotGridField.HeaderImageProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HeaderImageProperty, value); }
        }
        #endregion
        #region HeaderListTemplate
        /// <summary>
        /// HeaderListTemplate, HeaderTemplate and HeaderTreeViewTemplate each come with their own
        /// selector. Together they are six separate identifiers under Templates, and none is
        /// derived from another in this class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HeaderListTemplate"),
        Category("Templates")
        ]
        public DataTemplate HeaderListTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.HeaderListTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HeaderListTemplateProperty, value); }
        }
        #endregion
        #region HeaderListTemplateSelector
        /// <summary>
        /// The selector paired with HeaderListTemplate. Writing it leaves
        /// HeaderListTemplateProperty unchanged.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HeaderListTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector HeaderListTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.HeaderListTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HeaderListTemplateSelectorProperty, value); }
        }
        #endregion
        #region HeaderTemplate
        /// <summary>
        /// Wraps HeaderTemplateProperty. Note it is distinct from HeaderListTemplate and
        /// HeaderTreeViewTemplate despite the shared prefix.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HeaderTemplate"),
        Category("Templates")
        ]
        public DataTemplate HeaderTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.HeaderTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HeaderTemplateProperty, value); }
        }
        #endregion
        #region HeaderTemplateSelector
        /// <summary>
        /// The selector for HeaderTemplate. Like the other selectors, it accepts null and passes it
        /// on.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HeaderTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector HeaderTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.HeaderTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HeaderTemplateSelectorProperty, value); }
        }
        #endregion
        #region HeaderTreeViewTemplate
        /// <summary>
        /// Wraps HeaderTreeViewTemplateProperty in the Templates category.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HeaderTreeViewTemplate"),
        Category("Templates")
        ]
        public DataTemplate HeaderTreeViewTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.HeaderTreeViewTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HeaderTreeViewTemplateProperty, value); }
        }
        #endregion
        #region HeaderTreeViewTemplateSelector
        /// <summary>
        /// The selector for HeaderTreeViewTemplate, which completes the third header template and
        /// selector pair.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HeaderTreeViewTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector HeaderTreeViewTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.HeaderTreeViewTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HeaderTreeViewTemplateSelectorProperty, value); }
        }
        #endregion
        #region Height
        /// <summary>
        /// Height, MinHeight, MinWidth and Width are doubles under Layout. This class enforces no
        /// relation between them, so setting Height = 20 and MinHeight = 30 forwards both numbers
        /// unchanged.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "Height"),
        Category("Layout")
        ]
        public double Height {
            // No check for double.NaN, infinity or negative numbers is made before calling
            // SetValue.
            get { return GetValue<double>(PivotGridField.HeightProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HeightProperty, value); }
        }
        #endregion
        #region HideEmptyVariationItems
        /// <summary>
        /// A plain bool under View Options. Get and set use HideEmptyVariationItemsProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HideEmptyVariationItems"),
        Category("View Options")
        ]
        public bool HideEmptyVariationItems {
            get { return GetValue<bool>(PivotGridField.HideEmptyVariationItemsProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HideEmptyVariationItemsProperty, value); }
        }
        #endregion
        #region KpiGraphic
        /// <summary>
        /// Has no Category, like HeaderImage. It is typed PivotKpiGraphic and wraps
        /// KpiGraphicProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "KpiGraphic")
        ]
        public PivotKpiGraphic KpiGraphic {
            get { return GetValue<PivotKpiGraphic>(PivotGridField.KpiGraphicProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.KpiGraphicProperty, value); }
        }
        #endregion
        #region MinHeight
        /// <summary>
        /// A double under Layout. Assigning MinHeight = 0 sends 0 with MinHeightProperty, and this
        /// class adds no bound.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "MinHeight"),
        Category("Layout")
        ]
        public double MinHeight {
            get { return GetValue<double>(PivotGridField.MinHeightProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.MinHeightProperty, value); }
        }
        #endregion
        #region MinWidth
        /// <summary>
        /// Wraps MinWidthProperty. A value larger than Width is accepted here, because the two are
        /// never compared in this class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "MinWidth"),
        Category("Layout")
        ]
        public double MinWidth {
            get { return GetValue<double>(PivotGridField.MinWidthProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.MinWidthProperty, value); }
        }
        #endregion
        #region OlapDimensionCaption
        /// <summary>
        /// A string under Appearance. Null and empty strings are forwarded unchanged.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "OlapDimensionCaption"),
        Category("Appearance")
        ]
        public string OlapDimensionCaption {
            get { return GetValue<string>(PivotGridField.OlapDimensionCaptionProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.OlapDimensionCaptionProperty, value); }
        }
        #endregion
        #region OlapFilterByUniqueName
        /// <summary>
        /// A bool? under Data Options, so null can be assigned besides true and false.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "OlapFilterByUniqueName"),
        Category("Data Options")
        ]
        public bool? OlapFilterByUniqueName {
            get { return GetValue<bool?>(PivotGridField.OlapFilterByUniqueNameProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.OlapFilterByUniqueNameProperty, value); }
        }
        #endregion
        #region OlapFilterUsingWhereClause
        /// <summary>
        /// Categorised Behavior Options, spelled differently from the Behaviour category used
        /// elsewhere. Category text is matched exactly, so this entry lands in a group of its own.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "OlapFilterUsingWhereClause"),
        Category("Behavior Options")
        ]
        public FieldOLAPFilterUsingWhereClause OlapFilterUsingWhereClause {
            get { return GetValue<FieldOLAPFilterUsingWhereClause>(PivotGridField.OlapFilterUsingWhereClauseProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.OlapFilterUsingWhereClauseProperty, value); }
        }
        #endregion
        #region OlapUseNonEmpty
        /// <summary>
        /// Shares the Data Options category with OlapFilterByUniqueName but is plain bool, so
        /// unlike that neighbour it cannot hold null.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "OlapUseNonEmpty"),
        Category("Data Options")
        ]
        public bool OlapUseNonEmpty {
            get { return GetValue<bool>(PivotGridField.OlapUseNonEmptyProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.OlapUseNonEmptyProperty, value); }
        }
        #endregion
        #region PrintCellTemplate
        /// <summary>
        /// Six print entries begin here in Print Templates: a template and a selector for cells,
        /// headers and values. Each maps to its own PivotGridField identifier.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "PrintCellTemplate"),
        Category("Print Templates")
        ]
        public DataTemplate PrintCellTemplate {
            // Wraps PrintCellTemplateProperty. This identifier is separate from
            // CellTemplateProperty, so setting the screen template does not set the print one
            // here.
            get { return GetValue<DataTemplate>(PivotGridField.PrintCellTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.PrintCellTemplateProperty, value); }
        }
        #endregion
        #region PrintCellTemplateSelector
        [
        DXTypedStyleDescription(typeof(PivotGridField), "PrintCellTemplateSelector"),
        Category("Print Templates")
        ]
        public DataTemplateSelector PrintCellTemplateSelector {
            // The selector counterpart of PrintCellTemplate, stored on its own identifier.
            get { return GetValue<DataTemplateSelector>(PivotGridField.PrintCellTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.PrintCellTemplateSelectorProperty, value); }
        }
        #endregion
        #region PrintHeaderTemplate
        [
        DXTypedStyleDescription(typeof(PivotGridField), "PrintHeaderTemplate"),
        Category("Print Templates")
        ]
        public DataTemplate PrintHeaderTemplate {
            // Wraps PrintHeaderTemplateProperty. Nothing links it to HeaderTemplate in this class.
            get { return GetValue<DataTemplate>(PivotGridField.PrintHeaderTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.PrintHeaderTemplateProperty, value); }
        }
        #endregion
        #region PrintHeaderTemplateSelector
        [
        DXTypedStyleDescription(typeof(PivotGridField), "PrintHeaderTemplateSelector"),
        Category("Print Templates")
        ]
        public DataTemplateSelector PrintHeaderTemplateSelector {
            // The selector for PrintHeaderTemplate. It accepts any DataTemplateSelector subclass
            // or null.
            get { return GetValue<DataTemplateSelector>(PivotGridField.PrintHeaderTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.PrintHeaderTemplateSelectorProperty, value); }
        }
        #endregion
        #region PrintValueTemplate
        [
        DXTypedStyleDescription(typeof(PivotGridField), "PrintValueTemplate"),
        Category("Print Templates")
        ]
        public DataTemplate PrintValueTemplate {
            // Wraps PrintValueTemplateProperty, separate from ValueTemplate.
            get { return GetValue<DataTemplate>(PivotGridField.PrintValueTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.PrintValueTemplateProperty, value); }
        }
        #endregion
        #region PrintValueTemplateSelector
        [
        DXTypedStyleDescription(typeof(PivotGridField), "PrintValueTemplateSelector"),
        Category("Print Templates")
        ]
        public DataTemplateSelector PrintValueTemplateSelector {
            // The last print selector. Its get and set use PrintValueTemplateSelectorProperty.
            get { return GetValue<DataTemplateSelector>(PivotGridField.PrintValueTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.PrintValueTemplateSelectorProperty, value); }
        }
        #endregion
        #region RunningTotal
        /// <summary>
        /// A plain bool under Data. Reads and writes go through RunningTotalProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "RunningTotal"),
        Category("Data")
        ]
        public bool RunningTotal {
            get { return GetValue<bool>(PivotGridField.RunningTotalProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.RunningTotalProperty, value); }
        }
        #endregion
        #region ShowBlankFilterValues
        /// <summary>
        /// A plain bool under Data. It is independent of FieldFilterValues, whose contents this
        /// class never reads.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowBlankFilterValues"),
        Category("Data")
        ]
        public bool ShowBlankFilterValues {
            get { return GetValue<bool>(PivotGridField.ShowBlankFilterValuesProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowBlankFilterValuesProperty, value); }
        }
        #endregion
        #region ShowCustomTotals
        /// <summary>
        /// ShowCustomTotals, ShowGrandTotal, ShowTotals and TotalsVisibility are all separate
        /// identifiers. Setting one of them changes none of the others in this class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowCustomTotals"),
        Category("View Options")
        ]
        public bool ShowCustomTotals {
            get { return GetValue<bool>(PivotGridField.ShowCustomTotalsProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowCustomTotalsProperty, value); }
        }
        #endregion
        #region ShowGrandTotal
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowGrandTotal"),
        Category("View Options")
        ]
        public bool ShowGrandTotal {
            // Wraps ShowGrandTotalProperty as a plain bool, so null cannot be assigned.
            get { return GetValue<bool>(PivotGridField.ShowGrandTotalProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowGrandTotalProperty, value); }
        }
        #endregion
        #region ShowInCustomizationForm
        /// <summary>
        /// A bool under View Options. It is distinct from AllowDragInCustomizationForm, which has
        /// its own identifier.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowInCustomizationForm"),
        Category("View Options")
        ]
        public bool ShowInCustomizationForm {
            get { return GetValue<bool>(PivotGridField.ShowInCustomizationFormProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowInCustomizationFormProperty, value); }
        }
        #endregion
        #region ShowInExpressionEditor
        /// <summary>
        /// A bool under View Options. Reads and writes use ShowInExpressionEditorProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowInExpressionEditor"),
        Category("View Options")
        ]
        public bool ShowInExpressionEditor {
            get { return GetValue<bool>(PivotGridField.ShowInExpressionEditorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowInExpressionEditorProperty, value); }
        }
        #endregion
        #region ShowInPrefilter
        /// <summary>
        /// Has no Category attribute, unlike the View Options Show... flags around it, so a
        /// property grid lists it elsewhere.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowInPrefilter")
        ]
        public bool ShowInPrefilter {
            get { return GetValue<bool>(PivotGridField.ShowInPrefilterProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowInPrefilterProperty, value); }
        }
        #endregion
        #region ShowNewValues
        /// <summary>
        /// A plain bool under Data. Get and set both target ShowNewValuesProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowNewValues"),
        Category("Data")
        ]
        public bool ShowNewValues {
            get { return GetValue<bool>(PivotGridField.ShowNewValuesProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowNewValuesProperty, value); }
        }
        #endregion
        #region ShowSummaryTypeName
        /// <summary>
        /// A bool under View Options. It is forwarded to SetValue without transformation.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowSummaryTypeName"),
        Category("View Options")
        ]
        public bool ShowSummaryTypeName {
            get { return GetValue<bool>(PivotGridField.ShowSummaryTypeNameProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowSummaryTypeNameProperty, value); }
        }
        #endregion
        #region ShowTotals
        /// <summary>
        /// Wraps ShowTotalsProperty. TotalsVisibility further down is a separate
        /// FieldTotalsVisibility wrapper and is not updated from here.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowTotals"),
        Category("View Options")
        ]
        public bool ShowTotals {
            get { return GetValue<bool>(PivotGridField.ShowTotalsProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowTotalsProperty, value); }
        }
        #endregion
        #region ShowValues
        /// <summary>
        /// A bool under View Options. Get and set use ShowValuesProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ShowValues"),
        Category("View Options")
        ]
        public bool ShowValues {
            get { return GetValue<bool>(PivotGridField.ShowValuesProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ShowValuesProperty, value); }
        }
        #endregion
        #region SortByAttribute
        /// <summary>
        /// A string under Behaviour, forwarded unchanged. An empty or null value is passed on as
        /// is.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "SortByAttribute"),
        Category("Behaviour")
        ]
        public string SortByAttribute {
            get { return GetValue<string>(PivotGridField.SortByAttributeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.SortByAttributeProperty, value); }
        }
        #endregion
        #region SortByCustomTotalSummaryType
        /// <summary>
        /// Typed FieldSummaryType?, so it can be cleared to null. SortBySummaryType below uses
        /// FieldSummaryType without the ? and cannot hold null through its wrapper.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "SortByCustomTotalSummaryType"),
        Category("Behaviour")
        ]
        public FieldSummaryType? SortByCustomTotalSummaryType {
            get { return GetValue<FieldSummaryType?>(PivotGridField.SortByCustomTotalSummaryTypeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.SortByCustomTotalSummaryTypeProperty, value); }
        }
        #endregion
        #region SortByField
        /// <summary>
        /// Takes another PivotGridField object, whereas SortByFieldName below takes a name string.
        /// This class sets the two independently and does not keep them in agreement.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "SortByField"),
        Category("Behaviour")
        ]
        public PivotGridField SortByField {
            get { return GetValue<PivotGridField>(PivotGridField.SortByFieldProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.SortByFieldProperty, value); }
        }
        #endregion
        #region SortByFieldName
        /// <summary>
        /// A string naming a sort field. It is not resolved against any field list here.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "SortByFieldName"),
        Category("Behaviour")
        ]
        public string SortByFieldName {
            get { return GetValue<string>(PivotGridField.SortByFieldNameProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.SortByFieldNameProperty, value); }
        }
        #endregion
        #region SortBySummaryType
        /// <summary>
        /// The non-nullable counterpart of SortByCustomTotalSummaryType, grouped under Behaviour.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "SortBySummaryType"),
        Category("Behaviour")
        ]
        public FieldSummaryType SortBySummaryType {
            get { return GetValue<FieldSummaryType>(PivotGridField.SortBySummaryTypeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.SortBySummaryTypeProperty, value); }
        }
        #endregion
        #region SortMode
        /// <summary>
        /// SortMode and SortOrder, which follows, are both under Data. They are written on separate
        /// identifiers.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "SortMode"),
        Category("Data")
        ]
        public FieldSortMode SortMode {
            get { return GetValue<FieldSortMode>(PivotGridField.SortModeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.SortModeProperty, value); }
        }
        #endregion
        #region SortOrder
        /// <summary>
        /// Wraps SortOrderProperty. Changing it does not touch SortMode in this class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "SortOrder"),
        Category("Data")
        ]
        public FieldSortOrder SortOrder {
            get { return GetValue<FieldSortOrder>(PivotGridField.SortOrderProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.SortOrderProperty, value); }
        }
        #endregion
        #region SummaryDisplayType
        /// <summary>
        /// A FieldSummaryDisplayType under Data. Get and set share SummaryDisplayTypeProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "SummaryDisplayType"),
        Category("Data")
        ]
        public FieldSummaryDisplayType SummaryDisplayType {
            get { return GetValue<FieldSummaryDisplayType>(PivotGridField.SummaryDisplayTypeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.SummaryDisplayTypeProperty, value); }
        }
        #endregion
        #region SummaryType
        /// <summary>
        /// Wraps SummaryTypeProperty. It is separate from SortBySummaryType even though both are
        /// typed FieldSummaryType.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "SummaryType"),
        Category("Data")
        ]
        public FieldSummaryType SummaryType {
            get { return GetValue<FieldSummaryType>(PivotGridField.SummaryTypeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.SummaryTypeProperty, value); }
        }
        #endregion
        #region TopValueCount
        /// <summary>
        /// The first of four TopValue... entries under Data. Setting TopValueCount = 5 forwards 5
        /// with TopValueCountProperty, and 0 or negative counts are not filtered out here.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "TopValueCount"),
        Category("Data")
        ]
        public int TopValueCount {
            get { return GetValue<int>(PivotGridField.TopValueCountProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.TopValueCountProperty, value); }
        }
        #endregion
        #region TopValueMode
        /// <summary>
        /// Wraps TopValueModeProperty. It is independent of TopValueCount.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "TopValueMode"),
        Category("Data")
        ]
        public FieldTopValueMode TopValueMode {
            get { return GetValue<FieldTopValueMode>(PivotGridField.TopValueModeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.TopValueModeProperty, value); }
        }
        #endregion
        #region TopValueShowOthers
        /// <summary>
        /// A plain bool. Its getter reads TopValueShowOthersProperty only.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "TopValueShowOthers"),
        Category("Data")
        ]
        public bool TopValueShowOthers {
            get { return GetValue<bool>(PivotGridField.TopValueShowOthersProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.TopValueShowOthersProperty, value); }
        }
        #endregion
        #region TopValueType
        /// <summary>
        /// The last TopValue... wrapper, typed FieldTopValueType.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "TopValueType"),
        Category("Data")
        ]
        public FieldTopValueType TopValueType {
            get { return GetValue<FieldTopValueType>(PivotGridField.TopValueTypeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.TopValueTypeProperty, value); }
        }
        #endregion
        #region TotalCellFormat
        /// <summary>
        /// TotalCellFormat, TotalValueFormat and ValueFormat are three separate string identifiers
        /// under Appearance. None is copied from another here.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "TotalCellFormat"),
        Category("Appearance")
        ]
        public string TotalCellFormat {
            get { return GetValue<string>(PivotGridField.TotalCellFormatProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.TotalCellFormatProperty, value); }
        }
        #endregion
        #region TotalsVisibility
        /// <summary>
        /// Sits under Behaviour, apart from the View Options Show... flags, and wraps
        /// TotalsVisibilityProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "TotalsVisibility"),
        Category("Behaviour")
        ]
        public FieldTotalsVisibility TotalsVisibility {
            get { return GetValue<FieldTotalsVisibility>(PivotGridField.TotalsVisibilityProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.TotalsVisibilityProperty, value); }
        }
        #endregion
        #region TotalValueFormat
        /// <summary>
        /// A format string under Appearance. Malformed text is accepted by the setter.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "TotalValueFormat"),
        Category("Appearance")
        ]
        public string TotalValueFormat {
            get { return GetValue<string>(PivotGridField.TotalValueFormatProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.TotalValueFormatProperty, value); }
        }
        #endregion
        #region TreeViewHeaderImage
        /// <summary>
        /// Like HeaderImage, it carries no Category and takes any ImageSource subclass.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "TreeViewHeaderImage")
        ]
        public ImageSource TreeViewHeaderImage {
            get { return GetValue<ImageSource>(PivotGridField.TreeViewHeaderImageProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.TreeViewHeaderImageProperty, value); }
        }
        #endregion
        #region UnboundExpression
        /// <summary>
        /// The first of four Unbound... wrappers under Data. The expression text is not parsed or
        /// checked in this class, so an invalid string goes to SetValue as is.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "UnboundExpression"),
        Category("Data")
        ]
        public string UnboundExpression {
            get { return GetValue<string>(PivotGridField.UnboundExpressionProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.UnboundExpressionProperty, value); }
        }
        #endregion
        #region UnboundExpressionMode
        /// <summary>
        /// Wraps UnboundExpressionModeProperty. This class does not relate it to UnboundExpression.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "UnboundExpressionMode"),
        Category("Data")
        ]
        public FieldUnboundExpressionMode UnboundExpressionMode {
            get { return GetValue<FieldUnboundExpressionMode>(PivotGridField.UnboundExpressionModeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.UnboundExpressionModeProperty, value); }
        }
        #endregion
        #region UnboundFieldName
        /// <summary>
        /// A string under Data. It is kept separate from FieldName, which has its own identifier.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "UnboundFieldName"),
        Category("Data")
        ]
        public string UnboundFieldName {
            get { return GetValue<string>(PivotGridField.UnboundFieldNameProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.UnboundFieldNameProperty, value); }
        }
        #endregion
        #region UnboundType
        /// <summary>
        /// Typed FieldUnboundColumnType. Reads and writes use UnboundTypeProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "UnboundType"),
        Category("Data")
        ]
        public FieldUnboundColumnType UnboundType {
            get { return GetValue<FieldUnboundColumnType>(PivotGridField.UnboundTypeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.UnboundTypeProperty, value); }
        }
        #endregion
        #region UseNativeFormat
        /// <summary>
        /// A bool? under Data, so null is a valid assignment besides true and false.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "UseNativeFormat"),
        Category("Data")
        ]
        public bool? UseNativeFormat {
            get { return GetValue<bool?>(PivotGridField.UseNativeFormatProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.UseNativeFormatProperty, value); }
        }
        #endregion
        #region ValueFormat
        /// <summary>
        /// A format string under Appearance, forwarded unchanged.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ValueFormat"),
        Category("Appearance")
        ]
        public string ValueFormat {
            get { return GetValue<string>(PivotGridField.ValueFormatProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ValueFormatProperty, value); }
        }
        #endregion
        #region ValueTemplate
        /// <summary>
        /// Wraps ValueTemplateProperty, the screen counterpart of PrintValueTemplate.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ValueTemplate"),
        Category("Templates")
        ]
        public DataTemplate ValueTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.ValueTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ValueTemplateProperty, value); }
        }
        #endregion
        #region ValueTemplateSelector
        /// <summary>
        /// The selector for ValueTemplate. It accepts null and passes it on.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ValueTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector ValueTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.ValueTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ValueTemplateSelectorProperty, value); }
        }
        #endregion
        #region Visible
        /// <summary>
        /// A plain bool under Behaviour. Get and set both use VisibleProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "Visible"),
        Category("Behaviour")
        ]
        public bool Visible {
            get { return GetValue<bool>(PivotGridField.VisibleProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.VisibleProperty, value); }
        }
        #endregion
        #region Width
        /// <summary>
        /// A double under Layout. It is not compared with MinWidth in this class, so Width = 10
        /// with MinWidth = 50 forwards both numbers unchanged.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "Width"),
        Category("Layout")
        ]
        public double Width {
            get { return GetValue<double>(PivotGridField.WidthProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.WidthProperty, value); }
        }
        #endregion
        #region ActualCellTemplate
        /// <summary>
        /// The Actual... wrappers from here on have setters just like the rest. This class adds no
        /// guard of its own that would make any of them read-only.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualCellTemplate"),
        Category("Templates")
        ]
        public DataTemplate ActualCellTemplate {
            // Reads ActualCellTemplateProperty, which is a different identifier from
            // CellTemplateProperty. The two names differ only by the Actual prefix, so keep them
            // apart when editing.
            get { return GetValue<DataTemplate>(PivotGridField.ActualCellTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualCellTemplateProperty, value); }
        }
        #endregion
        #region ActualCellTemplateSelector
        /// <summary>
        /// The selector counterpart of ActualCellTemplate, stored on its own identifier.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualCellTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector ActualCellTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.ActualCellTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualCellTemplateSelectorProperty, value); }
        }
        #endregion
        #region ActualHeaderContentStyle
        /// <summary>
        /// Paired by name with HeaderContentStyle but wrapping ActualHeaderContentStyleProperty.
        /// Writing one does not write the other here.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualHeaderContentStyle"),
        Category("Appearance")
        ]
        public Style ActualHeaderContentStyle {
            get { return GetValue<Style>(PivotGridField.ActualHeaderContentStyleProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualHeaderContentStyleProperty, value); }
        }
        #endregion
        #region ActualHeaderListTemplate
        /// <summary>
        /// Wraps ActualHeaderListTemplateProperty under Templates.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualHeaderListTemplate"),
        Category("Templates")
        ]
        public DataTemplate ActualHeaderListTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.ActualHeaderListTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualHeaderListTemplateProperty, value); }
        }
        #endregion
        #region ActualHeaderListTemplateSelector
        /// <summary>
        /// The selector counterpart of ActualHeaderListTemplate.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualHeaderListTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector ActualHeaderListTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.ActualHeaderListTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualHeaderListTemplateSelectorProperty, value); }
        }
        #endregion
        #region ActualHeaderTemplate
        /// <summary>
        /// Wraps ActualHeaderTemplateProperty, separate from HeaderTemplateProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualHeaderTemplate"),
        Category("Templates")
        ]
        public DataTemplate ActualHeaderTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.ActualHeaderTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualHeaderTemplateProperty, value); }
        }
        #endregion
        #region ActualHeaderTemplateSelector
        /// <summary>
        /// The selector counterpart of ActualHeaderTemplate.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualHeaderTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector ActualHeaderTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.ActualHeaderTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualHeaderTemplateSelectorProperty, value); }
        }
        #endregion
        #region ActualHeaderTreeViewTemplate
        /// <summary>
        /// Wraps ActualHeaderTreeViewTemplateProperty under Templates.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualHeaderTreeViewTemplate"),
        Category("Templates")
        ]
        public DataTemplate ActualHeaderTreeViewTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.ActualHeaderTreeViewTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualHeaderTreeViewTemplateProperty, value); }
        }
        #endregion
        #region ActualHeaderTreeViewTemplateSelector
        /// <summary>
        /// The selector counterpart of ActualHeaderTreeViewTemplate.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualHeaderTreeViewTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector ActualHeaderTreeViewTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.ActualHeaderTreeViewTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualHeaderTreeViewTemplateSelectorProperty, value); }
        }
        #endregion
        #region ActualKpiGraphic
        /// <summary>
        /// Has no Category, mirroring KpiGraphic, and wraps ActualKpiGraphicProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualKpiGraphic")
        ]
        public PivotKpiGraphic ActualKpiGraphic {
            get { return GetValue<PivotKpiGraphic>(PivotGridField.ActualKpiGraphicProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualKpiGraphicProperty, value); }
        }
        #endregion
        #region ActualPrintCellTemplate
        /// <summary>
        /// Begins the Actual... print entries, which mirror the six print wrappers above on their
        /// own identifiers.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualPrintCellTemplate"),
        Category("Print Templates")
        ]
        public DataTemplate ActualPrintCellTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.ActualPrintCellTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualPrintCellTemplateProperty, value); }
        }
        #endregion
        #region ActualPrintCellTemplateSelector
        /// <summary>
        /// The selector counterpart of ActualPrintCellTemplate.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualPrintCellTemplateSelector"),
        Category("Print Templates")
        ]
        public DataTemplateSelector ActualPrintCellTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.ActualPrintCellTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualPrintCellTemplateSelectorProperty, value); }
        }
        #endregion
        #region ActualPrintHeaderTemplate
        /// <summary>
        /// Wraps ActualPrintHeaderTemplateProperty under Print Templates.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualPrintHeaderTemplate"),
        Category("Print Templates")
        ]
        public DataTemplate ActualPrintHeaderTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.ActualPrintHeaderTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualPrintHeaderTemplateProperty, value); }
        }
        #endregion
        #region ActualPrintHeaderTemplateSelector
        /// <summary>
        /// The selector counterpart of ActualPrintHeaderTemplate.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualPrintHeaderTemplateSelector"),
        Category("Print Templates")
        ]
        public DataTemplateSelector ActualPrintHeaderTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.ActualPrintHeaderTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualPrintHeaderTemplateSelectorProperty, value); }
        }
        #endregion
        #region ActualPrintValueTemplate
        /// <summary>
        /// Wraps ActualPrintValueTemplateProperty under Print Templates.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualPrintValueTemplate"),
        Category("Print Templates")
        ]
        public DataTemplate ActualPrintValueTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.ActualPrintValueTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualPrintValueTemplateProperty, value); }
        }
        #endregion
        #region ActualPrintValueTemplateSelector
        /// <summary>
        /// The last Actual... print selector.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualPrintValueTemplateSelector"),
        Category("Print Templates")
        ]
        public DataTemplateSelector ActualPrintValueTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.ActualPrintValueTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualPrintValueTemplateSelectorProperty, value); }
        }
        #endregion
        #region ActualValueTemplate
        /// <summary>
        /// Wraps ActualValueTemplateProperty under Templates, separate from ValueTemplateProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualValueTemplate"),
        Category("Templates")
        ]
        public DataTemplate ActualValueTemplate {
            get { return GetValue<DataTemplate>(PivotGridField.ActualValueTemplateProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualValueTemplateProperty, value); }
        }
        #endregion
        #region ActualValueTemplateSelector
        /// <summary>
        /// The selector counterpart of ActualValueTemplate.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "ActualValueTemplateSelector"),
        Category("Templates")
        ]
        public DataTemplateSelector ActualValueTemplateSelector {
            get { return GetValue<DataTemplateSelector>(PivotGridField.ActualValueTemplateSelectorProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.ActualValueTemplateSelectorProperty, value); }
        }
        #endregion
        #region DisplayText
        /// <summary>
        /// Browsable(false) hides it from property grids. Because it has no EditorBrowsable
        /// attribute, code completion still offers it.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "DisplayText"),
        Browsable(false)
        ]
        public string DisplayText {
            get { return GetValue<string>(PivotGridField.DisplayTextProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.DisplayTextProperty, value); }
        }
        #endregion
        #region HasGroup
        /// <summary>
        /// Browsable(false) hides it from property grids, and EditorBrowsable(Never) hides it from
        /// code completion in other assemblies. Code that names it directly can still read and
        /// write it.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "HasGroup"),
        Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public bool HasGroup {
            get { return GetValue<bool>(PivotGridField.HasGroupProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.HasGroupProperty, value); }
        }
        #endregion
        #region IsFilterButtonVisible
        /// <summary>
        /// Hidden the same way as HasGroup. It wraps IsFilterButtonVisibleProperty as a plain bool.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "IsFilterButtonVisible"),
        Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public bool IsFilterButtonVisible {
            get { return GetValue<bool>(PivotGridField.IsFilterButtonVisibleProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.IsFilterButtonVisibleProperty, value); }
        }
        #endregion
        #region IsFiltered
        /// <summary>
        /// Also hidden from property grids and code completion. Reads and writes use
        /// IsFilteredProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "IsFiltered"),
        Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public bool IsFiltered {
            get { return GetValue<bool>(PivotGridField.IsFilteredProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.IsFilteredProperty, value); }
        }
        #endregion
        #region IsSortButtonVisible
        /// <summary>
        /// Hidden like the entries before it. It wraps IsSortButtonVisibleProperty.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "IsSortButtonVisible"),
        Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public bool IsSortButtonVisible {
            get { return GetValue<bool>(PivotGridField.IsSortButtonVisibleProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.IsSortButtonVisibleProperty, value); }
        }
        #endregion
        #region KpiType
        /// <summary>
        /// The final wrapper, with no Category, typed PivotKpiType. Like every other property in
        /// the class, it reads through GetValue with typeof(PivotGridField) and writes through
        /// SetValue on the same identifier.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(PivotGridField), "KpiType")
        ]
        public PivotKpiType KpiType {
            get { return GetValue<PivotKpiType>(PivotGridField.KpiTypeProperty, typeof(PivotGridField)); }
            set { SetValue(PivotGridField.KpiTypeProperty, value); }
        }
        #endregion
    }
}
