/*
 * Lets triggers set SpreadsheetControl dependency properties through strongly typed CLR
 * properties, on top of the standard control trigger members. Each property is a pass-through. The
 * getter calls the base GetValue with its own declared type and SpreadsheetControl as the owner
 * type. The setter hands the value to SetValue together with the matching static field on
 * SpreadsheetControl. The class declares no fields, and each DXTypedStyleDescription attribute
 * names the control member that the property mirrors.
 */
using DevExpress.Office;
using DevExpress.Spreadsheet;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Ribbon;
using DevExpress.Xpf.Spreadsheet.Menu;
using DevExpress.Xpf.Spreadsheet.UI;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Media;

namespace DevExpress.Xpf.Spreadsheet.TypedStyles {
    /// <summary>
    /// Declares no GetTargetType override and no _Source members; every property here forwards only
    /// to the base GetValue and SetValue.
    /// </summary>
    public class SpreadsheetControlTriggerExtension : ControlTriggerExtension {
        /// <summary>
        /// Each bool flag follows one shape: the getter asks GetValue&lt;bool&gt; with
        /// SpreadsheetControl as the owner type, and the setter stores the value under the
        /// control's static property field.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "AcceptsEscape")]
        public bool AcceptsEscape {
            get { return GetValue<bool>(SpreadsheetControl.AcceptsEscapeProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.AcceptsEscapeProperty, value); }
        }
        /// <summary>
        /// A misspelled field name fails to compile, but passing the wrong existing field would
        /// make this property silently read and write another control property.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "AcceptsReturn")]
        public bool AcceptsReturn {
            get { return GetValue<bool>(SpreadsheetControl.AcceptsReturnProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.AcceptsReturnProperty, value); }
        }
        /// <summary>
        /// AcceptsTab, AcceptsReturn and AcceptsEscape each go through their own dependency
        /// property field; this class links none of them.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "AcceptsTab")]
        public bool AcceptsTab {
            get { return GetValue<bool>(SpreadsheetControl.AcceptsTabProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.AcceptsTabProperty, value); }
        }
        /// <summary>
        /// The GetValue type argument repeats the declared int, so the getter returns an int
        /// without a cast at the call site.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ActiveSheetIndex")]
        public int ActiveSheetIndex {
            get { return GetValue<int>(SpreadsheetControl.ActiveSheetIndexProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ActiveSheetIndexProperty, value); }
        }
        /// <summary>
        /// ActiveSheetName is forwarded separately from ActiveSheetIndex; this class doesn't keep
        /// the two in step.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ActiveSheetName")]
        public string ActiveSheetName {
            get { return GetValue<string>(SpreadsheetControl.ActiveSheetNameProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ActiveSheetNameProperty, value); }
        }
        /// <summary>
        /// No range check happens here, so any int, including zero or a negative number, reaches
        /// SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ActiveViewZoom")]
        public int ActiveViewZoom {
            get { return GetValue<int>(SpreadsheetControl.ActiveViewZoomProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ActiveViewZoomProperty, value); }
        }
        /// <summary>
        /// Browsable(false) hides it from property grids and EditorBrowsable Never hides it from
        /// IntelliSense, yet it stays settable from markup and code like the rest.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "BarManager")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public BarManager BarManager {
            get { return GetValue<BarManager>(SpreadsheetControl.BarManagerProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.BarManagerProperty, value); }
        }
        /// <summary>
        /// The DataTemplate is passed straight to SetValue without being inspected.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "CellTemplate")]
        public DataTemplate CellTemplate {
            get { return GetValue<DataTemplate>(SpreadsheetControl.CellTemplateProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CellTemplateProperty, value); }
        }
        /// <summary>
        /// Related to CellTemplate only by name; the two forward to different fields, and this
        /// class doesn't choose between them.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "CellTemplateSelector")]
        public DataTemplateSelector CellTemplateSelector {
            get { return GetValue<DataTemplateSelector>(SpreadsheetControl.CellTemplateSelectorProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CellTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// Typed object, so any content can be assigned, and GetValue&lt;object&gt; asks for no
        /// narrower type.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "CellToolTip")]
        public object CellToolTip {
            get { return GetValue<object>(SpreadsheetControl.CellToolTipProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CellToolTipProperty, value); }
        }
        /// <summary>
        /// These attributes are listed in a different order than BarManager's but have the same
        /// effect. The setter replaces the collection value as a whole rather than adding items to
        /// it.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ChartLayoutGalleryGroups")]
        [Browsable(false)]
        public ObservableCollection<ChartLayoutGalleryGroupInfo> ChartLayoutGalleryGroups {
            get { return GetValue<ObservableCollection<ChartLayoutGalleryGroupInfo>>(SpreadsheetControl.ChartLayoutGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ChartLayoutGalleryGroupsProperty, value); }
        }
        /// <summary>
        /// ChartStyleGalleryGroups and ChartStylePopupGalleryGroups share the
        /// ChartStyleGalleryGroups type but map to different dependency property fields.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ChartStyleGalleryGroups")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public ChartStyleGalleryGroups ChartStyleGalleryGroups {
            get { return GetValue<ChartStyleGalleryGroups>(SpreadsheetControl.ChartStyleGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ChartStyleGalleryGroupsProperty, value); }
        }
        /// <summary>
        /// Popup counterpart of the previous member; only the field it forwards to differs.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ChartStylePopupGalleryGroups")]
        public ChartStyleGalleryGroups ChartStylePopupGalleryGroups {
            get { return GetValue<ChartStyleGalleryGroups>(SpreadsheetControl.ChartStylePopupGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ChartStylePopupGalleryGroupsProperty, value); }
        }
        /// <summary>
        /// The property and its type share the name CommandBarStyle; inside
        /// GetValue&lt;CommandBarStyle&gt; the generic argument resolves to the type, as C# does in
        /// a type context.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "CommandBarStyle")]
        public CommandBarStyle CommandBarStyle {
            get { return GetValue<CommandBarStyle>(SpreadsheetControl.CommandBarStyleProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CommandBarStyleProperty, value); }
        }
        /// <summary>
        /// Same name-and-type pattern as CommandBarStyle; the provider object is forwarded as
        /// given.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "CommandProvider")]
        public CommandProvider CommandProvider {
            get { return GetValue<CommandProvider>(SpreadsheetControl.CommandProviderProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CommandProviderProperty, value); }
        }
        /// <summary>
        /// Typed object like CellToolTip, so a trigger may assign any value; whether the control
        /// accepts it isn't checked here.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "DocumentSource")]
        public object DocumentSource {
            get { return GetValue<object>(SpreadsheetControl.DocumentSourceProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.DocumentSourceProperty, value); }
        }
        /// <summary>
        /// The FormulaBar flags that follow are independent bools, each forwarded to its own field
        /// with no dependency set between them here.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "FormulaBarExpanded")]
        public bool FormulaBarExpanded {
            get { return GetValue<bool>(SpreadsheetControl.FormulaBarExpandedProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarExpandedProperty, value); }
        }
        /// <summary>
        /// The value is of enum type NameBoxItemDisplayMode, and out-of-range enum values produced
        /// by a cast are not filtered before SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "FormulaBarNameBoxItemDisplayMode")]
        public NameBoxItemDisplayMode FormulaBarNameBoxItemDisplayMode {
            get { return GetValue<NameBoxItemDisplayMode>(SpreadsheetControl.FormulaBarNameBoxItemDisplayModeProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarNameBoxItemDisplayModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "FormulaBarShowButtons")]
        public bool FormulaBarShowButtons {
            get { return GetValue<bool>(SpreadsheetControl.FormulaBarShowButtonsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarShowButtonsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "FormulaBarShowEditor")]
        public bool FormulaBarShowEditor {
            get { return GetValue<bool>(SpreadsheetControl.FormulaBarShowEditorProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarShowEditorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "FormulaBarShowNameBox")]
        public bool FormulaBarShowNameBox {
            get { return GetValue<bool>(SpreadsheetControl.FormulaBarShowNameBoxProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarShowNameBoxProperty, value); }
        }
        /// <summary>
        /// Color is a value type, so the getter always yields a Color value and never null.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "GridLinesColor")]
        public Color GridLinesColor {
            get { return GetValue<Color>(SpreadsheetControl.GridLinesColorProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.GridLinesColorProperty, value); }
        }
        /// <summary>
        /// Uses SpreadsheetElementVisibility rather than WPF Visibility;
        /// VerticalScrollbarVisibility below takes the same enum on its own field.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "HorizontalScrollbarVisibility")]
        public SpreadsheetElementVisibility HorizontalScrollbarVisibility {
            get { return GetValue<SpreadsheetElementVisibility>(SpreadsheetControl.HorizontalScrollbarVisibilityProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.HorizontalScrollbarVisibilityProperty, value); }
        }
        /// <summary>
        /// LayoutUnit (DocumentLayoutUnit) and Unit (DocumentUnit) are different enum types on
        /// different fields; keep each getter's type argument paired with its own field.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "LayoutUnit")]
        public DocumentLayoutUnit LayoutUnit {
            get { return GetValue<DocumentLayoutUnit>(SpreadsheetControl.LayoutUnitProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.LayoutUnitProperty, value); }
        }
        /// <summary>
        /// Not hidden from designers, unlike the gallery collections; setting it replaces the whole
        /// collection value.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "MenuCustomizations")]
        public ObservableCollection<SpreadsheetMenuCustomization> MenuCustomizations {
            get { return GetValue<ObservableCollection<SpreadsheetMenuCustomization>>(SpreadsheetControl.MenuCustomizationsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.MenuCustomizationsProperty, value); }
        }
        /// <summary>
        /// A trigger can write Modified like any other bool, and this class adds no guard around
        /// it.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "Modified")]
        public bool Modified {
            get { return GetValue<bool>(SpreadsheetControl.ModifiedProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ModifiedProperty, value); }
        }
        /// <summary>
        /// Holds a SpreadsheetControlOptions object; this class does no per-option copying and
        /// simply forwards the object.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "Options")]
        public SpreadsheetControlOptions Options {
            get { return GetValue<SpreadsheetControlOptions>(SpreadsheetControl.OptionsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.OptionsProperty, value); }
        }
        /// <summary>
        /// Hidden the same way as the chart galleries, but unlike the chart pair, its popup member
        /// below has a distinct type, PivotTableStylePopupGalleryGroups.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "PivotTableStyleGalleryGroups")]
        public PivotTableStyleGalleryGroups PivotTableStyleGalleryGroups {
            get { return GetValue<PivotTableStyleGalleryGroups>(SpreadsheetControl.PivotTableStyleGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.PivotTableStyleGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "PivotTableStylePopupGalleryGroups")]
        public PivotTableStylePopupGalleryGroups PivotTableStylePopupGalleryGroups {
            get { return GetValue<PivotTableStylePopupGalleryGroups>(SpreadsheetControl.PivotTableStylePopupGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.PivotTableStylePopupGalleryGroupsProperty, value); }
        }
        /// <summary>
        /// Plain bool forward; no interplay with AcceptsTab or the other flags happens in this
        /// class.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ReadOnly")]
        public bool ReadOnly {
            get { return GetValue<bool>(SpreadsheetControl.ReadOnlyProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ReadOnlyProperty, value); }
        }
        /// <summary>
        /// Hidden from both property grids and IntelliSense, the same two ways as BarManager, and
        /// forwarded as a RibbonControl.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "Ribbon")]
        [Browsable(false)]
        public RibbonControl Ribbon {
            get { return GetValue<RibbonControl>(SpreadsheetControl.RibbonProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.RibbonProperty, value); }
        }
        /// <summary>
        /// The selection members carry only Browsable(false), so IntelliSense still lists them
        /// while property grids don't.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "SelectedCell")]
        public Range SelectedCell {
            get { return GetValue<Range>(SpreadsheetControl.SelectedCellProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectedCellProperty, value); }
        }
        /// <summary>
        /// Reference-typed like the other selection members; assigning null passes null to SetValue
        /// unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "SelectedComment")]
        [Browsable(false)]
        public Comment SelectedComment {
            get { return GetValue<Comment>(SpreadsheetControl.SelectedCommentProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectedCommentProperty, value); }
        }
        /// <summary>
        /// Forwarded through SelectedPictureProperty with the same hidden-from-grid attribute as
        /// SelectedComment.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "SelectedPicture")]
        [Browsable(false)]
        public Picture SelectedPicture {
            get { return GetValue<Picture>(SpreadsheetControl.SelectedPictureProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectedPictureProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "SelectedShape")]
        public Shape SelectedShape {
            get { return GetValue<Shape>(SpreadsheetControl.SelectedShapeProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectedShapeProperty, value); }
        }
        /// <summary>
        /// Typed as Range like SelectedCell but forwarded to SelectionProperty; this class keeps no
        /// link between the two.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "Selection")]
        [Browsable(false)]
        public Range Selection {
            get { return GetValue<Range>(SpreadsheetControl.SelectionProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectionProperty, value); }
        }
        /// <summary>
        /// An enum related to CellToolTip only by name; each forwards to its own field.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ShowCellToolTipMode")]
        public ShowCellToolTipMode ShowCellToolTipMode {
            get { return GetValue<ShowCellToolTipMode>(SpreadsheetControl.ShowCellToolTipModeProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ShowCellToolTipModeProperty, value); }
        }
        /// <summary>
        /// Separate from the FormulaBarShow flags above; this class sets each of them
        /// independently.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ShowFormulaBar")]
        public bool ShowFormulaBar {
            get { return GetValue<bool>(SpreadsheetControl.ShowFormulaBarProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ShowFormulaBarProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "ShowTabSelector")]
        public bool ShowTabSelector {
            get { return GetValue<bool>(SpreadsheetControl.ShowTabSelectorProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ShowTabSelectorProperty, value); }
        }
        /// <summary>
        /// Mirrors the pivot pair: distinct types for inline and popup groups, both hidden from
        /// grids and IntelliSense.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "TableStyleGalleryGroups")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public TableStyleGalleryGroups TableStyleGalleryGroups {
            get { return GetValue<TableStyleGalleryGroups>(SpreadsheetControl.TableStyleGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.TableStyleGalleryGroupsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "TableStylePopupGalleryGroups")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public TableStylePopupGalleryGroups TableStylePopupGalleryGroups {
            get { return GetValue<TableStylePopupGalleryGroups>(SpreadsheetControl.TableStylePopupGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.TableStylePopupGalleryGroupsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "Unit")]
        public DocumentUnit Unit {
            get { return GetValue<DocumentUnit>(SpreadsheetControl.UnitProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.UnitProperty, value); }
        }
        /// <summary>
        /// Shares the SpreadsheetElementVisibility enum with the horizontal member but writes
        /// SpreadsheetControl.VerticalScrollbarVisibilityProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "VerticalScrollbarVisibility")]
        public SpreadsheetElementVisibility VerticalScrollbarVisibility {
            get { return GetValue<SpreadsheetElementVisibility>(SpreadsheetControl.VerticalScrollbarVisibilityProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.VerticalScrollbarVisibilityProperty, value); }
        }
        /// <summary>
        /// Typed as SpreadsheetControl itself and forwarded to SpreadsheetProperty, so a trigger
        /// value here is a control instance.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "Spreadsheet")]
        public SpreadsheetControl Spreadsheet {
            get { return GetValue<SpreadsheetControl>(SpreadsheetControl.SpreadsheetProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SpreadsheetProperty, value); }
        }
        /// <summary>
        /// A writable int forward with no check, so a count of zero or a negative count reaches
        /// SetValue as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "SheetCount")]
        public int SheetCount {
            get { return GetValue<int>(SpreadsheetControl.SheetCountProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SheetCountProperty, value); }
        }
        /// <summary>
        /// Declared as IEnumerable&lt;string&gt;, so any sequence fits, including a lazily
        /// evaluated one; this class never enumerates it.
        /// </summary>
        [DXTypedStyleDescription(typeof(SpreadsheetControl), "VisibleSheetNames")]
        public IEnumerable<string> VisibleSheetNames {
            get { return GetValue<IEnumerable<string>>(SpreadsheetControl.VisibleSheetNamesProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.VisibleSheetNamesProperty, value); }
        }
    }
}
