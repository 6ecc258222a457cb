/*
 * Defines a strongly typed style for SpreadsheetControl: a ControlStyle subclass whose
 * GetTargetType names SpreadsheetControl and whose properties each map onto one of that control's
 * static dependency-property fields. Properties come in pairs. The typed member's getter calls
 * GetValue<T> with the property key and the owner type SpreadsheetControl, and its setter calls
 * SetValue. The MarkupExtension member, suffixed _Source, calls GetSource_ and SetSource with the
 * same key. The class declares no fields, and the shown code imposes no call order. Attributes on
 * each member name the control type and property name, and on some members they hide the member
 * from designers or IntelliSense.
 */
namespace DevExpress.Xpf.Spreadsheet.TypedStyles {
    using System;
    using System.Windows;
    using System.Windows.Automation.Peers;
    using System.Collections.ObjectModel;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using System.Windows.Media;
    using System.ComponentModel;
    using System.Windows.Media.Animation;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.Spreadsheet;
    using DevExpress.Spreadsheet;
    using DevExpress.Xpf.Spreadsheet.Menu;
    using DevExpress.Office;
    using DevExpress.Xpf.Ribbon;
    using DevExpress.Xpf.Bars;
    using DevExpress.Xpf.Spreadsheet.UI;

    /// <summary>
    /// Declares no fields or constructors. SetValue, GetSource_ and SetSource are called
    /// unqualified and are not declared here, and no using static brings them in, so they must come
    /// from ControlStyle or its bases. Adding a property means adding a matching value/_Source pair
    /// keyed on a SpreadsheetControl dependency-property field.
    /// </summary>
    public class SpreadsheetControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        /// <summary>
        /// Reports SpreadsheetControl as the style's target type. Every key used below is a static
        /// field of that same class, so if this type changed, the keys would no longer belong to
        /// the reported target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl); }
    [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "AcceptsEscape")]
        public Boolean AcceptsEscape {
            // The getter returns GetValue's result directly, so the type argument Boolean must
            // match the declared property type. Changing one without the other stops the file from
            // compiling.
            get { return this.GetValue<Boolean>(SpreadsheetControl.AcceptsEscapeProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.AcceptsEscapeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "AcceptsEscape")]
        public MarkupExtension AcceptsEscape_Source
        {
            // Shares AcceptsEscapeProperty with AcceptsEscape above. Typing it as MarkupExtension
            // lets XAML assign an expression, such as a Binding or a StaticResource reference, in
            // place of a literal bool.
            get { return GetSource_(SpreadsheetControl.AcceptsEscapeProperty); }
		    set { SetSource(SpreadsheetControl.AcceptsEscapeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "AcceptsReturn")]
        public Boolean AcceptsReturn {
            // This follows the AcceptsEscape pattern. The key, the GetValue type argument and the
            // name string in the attribute must all say AcceptsReturn, because nothing in the code
            // checks that a copied pair was renamed consistently.
            get { return this.GetValue<Boolean>(SpreadsheetControl.AcceptsReturnProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.AcceptsReturnProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "AcceptsReturn")]
        public MarkupExtension AcceptsReturn_Source
        {
            // The getter calls GetSource_, with a trailing underscore, while the setter calls
            // SetSource. Both take the same AcceptsReturnProperty key, which is what ties this
            // member to AcceptsReturn.
            get { return GetSource_(SpreadsheetControl.AcceptsReturnProperty); }
		    set { SetSource(SpreadsheetControl.AcceptsReturnProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "AcceptsTab")]
        public Boolean AcceptsTab {
            // This is the last of the three Accepts* flags. Each flag has its own key, so this
            // class sets them independently and enforces no relation between them.
            get { return this.GetValue<Boolean>(SpreadsheetControl.AcceptsTabProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.AcceptsTabProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "AcceptsTab")]
        public MarkupExtension AcceptsTab_Source
        {
            // Both _Source accessors use AcceptsTabProperty; retargeting only one of them would
            // split reads and writes across two keys.
            get { return GetSource_(SpreadsheetControl.AcceptsTabProperty); }
		    set { SetSource(SpreadsheetControl.AcceptsTabProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ActiveSheetIndex")]
        public Int32 ActiveSheetIndex {
            // Int32 is a value type, so this getter can never return null. Whatever
            // GetValue<Int32> yields when nothing is stored is decided by that method, not here.
            get { return this.GetValue<Int32>(SpreadsheetControl.ActiveSheetIndexProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ActiveSheetIndexProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ActiveSheetIndex")]
        public MarkupExtension ActiveSheetIndex_Source
        {
            // An expression assigned here reaches the same ActiveSheetIndexProperty key as a
            // literal Int32 assigned to ActiveSheetIndex.
            get { return GetSource_(SpreadsheetControl.ActiveSheetIndexProperty); }
		    set { SetSource(SpreadsheetControl.ActiveSheetIndexProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ActiveSheetName")]
        public String ActiveSheetName {
            // String is a reference type, unlike the Boolean and Int32 members above, so this code
            // passes null through the getter and the setter without any check.
            get { return this.GetValue<String>(SpreadsheetControl.ActiveSheetNameProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ActiveSheetNameProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ActiveSheetName")]
        public MarkupExtension ActiveSheetName_Source
        {
            // The value member and this source member both name ActiveSheetName in their
            // attributes and both use ActiveSheetNameProperty.
            get { return GetSource_(SpreadsheetControl.ActiveSheetNameProperty); }
		    set { SetSource(SpreadsheetControl.ActiveSheetNameProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ActiveViewZoom")]
        public Int32 ActiveViewZoom {
            // No range check happens before SetValue. Any Int32, including zero or a negative
            // number, is passed on unchanged, and any limit would have to be applied beyond this
            // class.
            get { return this.GetValue<Int32>(SpreadsheetControl.ActiveViewZoomProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ActiveViewZoomProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ActiveViewZoom")]
        public MarkupExtension ActiveViewZoom_Source
        {
            // The accessors carry no conversion, so a markup extension assigned here is handed to
            // SetSource as given.
            get { return GetSource_(SpreadsheetControl.ActiveViewZoomProperty); }
		    set { SetSource(SpreadsheetControl.ActiveViewZoomProperty, value); }
        }
        /// <summary>
        /// EditorBrowsable(Never) hides this member from IntelliSense, and Browsable(false) hides
        /// it from designer property grids. Neither attribute stops code or XAML from setting it.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "BarManager")]
        public DevExpress.Xpf.Bars.BarManager BarManager {
            // The type is written fully qualified even though DevExpress.Xpf.Bars is imported.
            // This keeps the name unambiguous against any other imported namespace that declares a
            // BarManager.
            get { return this.GetValue<DevExpress.Xpf.Bars.BarManager>(SpreadsheetControl.BarManagerProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.BarManagerProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "BarManager")]
        public MarkupExtension BarManager_Source
        {
            // Carries the same pair of hiding attributes as BarManager, so the value member and
            // its source are hidden together.
            get { return GetSource_(SpreadsheetControl.BarManagerProperty); }
		    set { SetSource(SpreadsheetControl.BarManagerProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CellTemplate")]
        public DataTemplate CellTemplate {
            // DataTemplate comes from System.Windows. The getter's type argument and the property
            // type must stay the same for the direct return to compile.
            get { return this.GetValue<DataTemplate>(SpreadsheetControl.CellTemplateProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CellTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CellTemplate")]
        public MarkupExtension CellTemplate_Source
        {
            get { return GetSource_(SpreadsheetControl.CellTemplateProperty); }
		    set { SetSource(SpreadsheetControl.CellTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CellTemplateSelector")]
        public DataTemplateSelector CellTemplateSelector {
            // CellTemplate and CellTemplateSelector use separate keys. This class sets them
            // independently and does nothing about a style that sets both.
            get { return this.GetValue<DataTemplateSelector>(SpreadsheetControl.CellTemplateSelectorProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CellTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CellTemplateSelector")]
        public MarkupExtension CellTemplateSelector_Source
        {
            get { return GetSource_(SpreadsheetControl.CellTemplateSelectorProperty); }
		    set { SetSource(SpreadsheetControl.CellTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CellToolTip")]
        public Object CellToolTip {
            // Declared as Object, so the compiler accepts any value here. The kind of object
            // actually stored under CellToolTipProperty is not constrained by this class.
            get { return this.GetValue<Object>(SpreadsheetControl.CellToolTipProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CellToolTipProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CellToolTip")]
        public MarkupExtension CellToolTip_Source
        {
            get { return GetSource_(SpreadsheetControl.CellToolTipProperty); }
		    set { SetSource(SpreadsheetControl.CellToolTipProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ChartLayoutGalleryGroups")]
        public ObservableCollection<ChartLayoutGalleryGroupInfo> ChartLayoutGalleryGroups {
            // The setter passes a whole collection to SetValue, and this class offers no per-item
            // add or remove. The element type ChartLayoutGalleryGroupInfo must match in both the
            // property type and the GetValue type argument.
            get { return this.GetValue<ObservableCollection<ChartLayoutGalleryGroupInfo>>(SpreadsheetControl.ChartLayoutGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ChartLayoutGalleryGroupsProperty, value); }
        }
        /// <summary>
        /// These attributes appear in the reverse order from the value member above. C# gives
        /// attribute order no meaning, so both members are hidden the same way.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ChartLayoutGalleryGroups")]
        public MarkupExtension ChartLayoutGalleryGroups_Source
        {
            get { return GetSource_(SpreadsheetControl.ChartLayoutGalleryGroupsProperty); }
		    set { SetSource(SpreadsheetControl.ChartLayoutGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ChartStyleGalleryGroups")]
        public ChartStyleGalleryGroups ChartStyleGalleryGroups {
            // The property shares its name with its type. Inside
            // GetValue<ChartStyleGalleryGroups>, C# looks up the type-argument name among types
            // and namespaces only, so it resolves to the type rather than to this property.
            get { return this.GetValue<ChartStyleGalleryGroups>(SpreadsheetControl.ChartStyleGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ChartStyleGalleryGroupsProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ChartStyleGalleryGroups")]
        public MarkupExtension ChartStyleGalleryGroups_Source
        {
            get { return GetSource_(SpreadsheetControl.ChartStyleGalleryGroupsProperty); }
		    set { SetSource(SpreadsheetControl.ChartStyleGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ChartStylePopupGalleryGroups")]
        public ChartStyleGalleryGroups ChartStylePopupGalleryGroups {
            // The type is ChartStyleGalleryGroups, the same type as the member above, but the key
            // is ChartStylePopupGalleryGroupsProperty, so the two members store separate values.
            get { return this.GetValue<ChartStyleGalleryGroups>(SpreadsheetControl.ChartStylePopupGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ChartStylePopupGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ChartStylePopupGalleryGroups")]
        public MarkupExtension ChartStylePopupGalleryGroups_Source
        {
            // The attributes match those of ChartStylePopupGalleryGroups, so the value member and
            // its source stay hidden from both designers and IntelliSense.
            get { return GetSource_(SpreadsheetControl.ChartStylePopupGalleryGroupsProperty); }
		    set { SetSource(SpreadsheetControl.ChartStylePopupGalleryGroupsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CommandBarStyle")]
        public CommandBarStyle CommandBarStyle {
            // The property name again equals the type name. This is resolved the same way as in
            // the gallery-group members, and the _Source companion keeps the CommandBarStyle name
            // in its attribute.
            get { return this.GetValue<CommandBarStyle>(SpreadsheetControl.CommandBarStyleProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CommandBarStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CommandBarStyle")]
        public MarkupExtension CommandBarStyle_Source
        {
            get { return GetSource_(SpreadsheetControl.CommandBarStyleProperty); }
		    set { SetSource(SpreadsheetControl.CommandBarStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CommandProvider")]
        public CommandProvider CommandProvider {
            // CommandProvider is unqualified here, so it must resolve through the using directives
            // above. If a second imported namespace gained a type of that name, this line would
            // become ambiguous.
            get { return this.GetValue<CommandProvider>(SpreadsheetControl.CommandProviderProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.CommandProviderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "CommandProvider")]
        public MarkupExtension CommandProvider_Source
        {
            get { return GetSource_(SpreadsheetControl.CommandProviderProperty); }
		    set { SetSource(SpreadsheetControl.CommandProviderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "DocumentSource")]
        public Object DocumentSource {
            // Like CellToolTip, this is typed as Object. Any value compiles, and the kind of
            // object accepted is decided beyond these accessors.
            get { return this.GetValue<Object>(SpreadsheetControl.DocumentSourceProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.DocumentSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "DocumentSource")]
        public MarkupExtension DocumentSource_Source
        {
            // A Binding assigned here targets DocumentSourceProperty, the same key the
            // DocumentSource member writes.
            get { return GetSource_(SpreadsheetControl.DocumentSourceProperty); }
		    set { SetSource(SpreadsheetControl.DocumentSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarExpanded")]
        public Boolean FormulaBarExpanded {
            // The value is a plain Boolean with no default supplied in this class. What an unset
            // value reads as depends on GetValue.
            get { return this.GetValue<Boolean>(SpreadsheetControl.FormulaBarExpandedProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarExpandedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarExpanded")]
        public MarkupExtension FormulaBarExpanded_Source
        {
            get { return GetSource_(SpreadsheetControl.FormulaBarExpandedProperty); }
		    set { SetSource(SpreadsheetControl.FormulaBarExpandedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarNameBoxItemDisplayMode")]
        public NameBoxItemDisplayMode FormulaBarNameBoxItemDisplayMode {
            // NameBoxItemDisplayMode is unqualified, so it must resolve through the imports. The
            // GetValue type argument must name the same type as the property for the return to
            // compile.
            get { return this.GetValue<NameBoxItemDisplayMode>(SpreadsheetControl.FormulaBarNameBoxItemDisplayModeProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarNameBoxItemDisplayModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarNameBoxItemDisplayMode")]
        public MarkupExtension FormulaBarNameBoxItemDisplayMode_Source
        {
            get { return GetSource_(SpreadsheetControl.FormulaBarNameBoxItemDisplayModeProperty); }
		    set { SetSource(SpreadsheetControl.FormulaBarNameBoxItemDisplayModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarShowButtons")]
        public Boolean FormulaBarShowButtons {
            // FormulaBarShowButtons, FormulaBarShowEditor, FormulaBarShowNameBox and
            // ShowFormulaBar further down each have their own key. This class links none of them.
            get { return this.GetValue<Boolean>(SpreadsheetControl.FormulaBarShowButtonsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarShowButtonsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarShowButtons")]
        public MarkupExtension FormulaBarShowButtons_Source
        {
            get { return GetSource_(SpreadsheetControl.FormulaBarShowButtonsProperty); }
		    set { SetSource(SpreadsheetControl.FormulaBarShowButtonsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarShowEditor")]
        public Boolean FormulaBarShowEditor {
            // A style may set this flag without setting the other FormulaBar* members, since each
            // pair writes only its own key.
            get { return this.GetValue<Boolean>(SpreadsheetControl.FormulaBarShowEditorProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarShowEditorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarShowEditor")]
        public MarkupExtension FormulaBarShowEditor_Source
        {
            get { return GetSource_(SpreadsheetControl.FormulaBarShowEditorProperty); }
		    set { SetSource(SpreadsheetControl.FormulaBarShowEditorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarShowNameBox")]
        public Boolean FormulaBarShowNameBox {
            // This is the last of the FormulaBarShow* flags, and its accessors use
            // FormulaBarShowNameBoxProperty on both sides.
            get { return this.GetValue<Boolean>(SpreadsheetControl.FormulaBarShowNameBoxProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.FormulaBarShowNameBoxProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "FormulaBarShowNameBox")]
        public MarkupExtension FormulaBarShowNameBox_Source
        {
            get { return GetSource_(SpreadsheetControl.FormulaBarShowNameBoxProperty); }
		    set { SetSource(SpreadsheetControl.FormulaBarShowNameBoxProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "GridLinesColor")]
        public Color GridLinesColor {
            // Color is the System.Windows.Media struct imported above, so the getter can never
            // return null.
            get { return this.GetValue<Color>(SpreadsheetControl.GridLinesColorProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.GridLinesColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "GridLinesColor")]
        public MarkupExtension GridLinesColor_Source
        {
            get { return GetSource_(SpreadsheetControl.GridLinesColorProperty); }
		    set { SetSource(SpreadsheetControl.GridLinesColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "HorizontalScrollbarVisibility")]
        public SpreadsheetElementVisibility HorizontalScrollbarVisibility {
            // The type is SpreadsheetElementVisibility rather than the System.Windows Visibility
            // type. A value meant for one cannot be assigned to the other without a conversion.
            get { return this.GetValue<SpreadsheetElementVisibility>(SpreadsheetControl.HorizontalScrollbarVisibilityProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.HorizontalScrollbarVisibilityProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "HorizontalScrollbarVisibility")]
        public MarkupExtension HorizontalScrollbarVisibility_Source
        {
            get { return GetSource_(SpreadsheetControl.HorizontalScrollbarVisibilityProperty); }
		    set { SetSource(SpreadsheetControl.HorizontalScrollbarVisibilityProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "LayoutUnit")]
        public DocumentLayoutUnit LayoutUnit {
            // LayoutUnit uses DocumentLayoutUnit, while Unit further down uses DocumentUnit. They
            // are different types under different keys and cannot be swapped.
            get { return this.GetValue<DocumentLayoutUnit>(SpreadsheetControl.LayoutUnitProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.LayoutUnitProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "LayoutUnit")]
        public MarkupExtension LayoutUnit_Source
        {
            get { return GetSource_(SpreadsheetControl.LayoutUnitProperty); }
		    set { SetSource(SpreadsheetControl.LayoutUnitProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "MenuCustomizations")]
        public ObservableCollection<SpreadsheetMenuCustomization> MenuCustomizations {
            // This collection member carries no Browsable or EditorBrowsable attributes, unlike
            // the gallery-group collections, so it stays visible in designers and IntelliSense.
            get { return this.GetValue<ObservableCollection<SpreadsheetMenuCustomization>>(SpreadsheetControl.MenuCustomizationsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.MenuCustomizationsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "MenuCustomizations")]
        public MarkupExtension MenuCustomizations_Source
        {
            get { return GetSource_(SpreadsheetControl.MenuCustomizationsProperty); }
		    set { SetSource(SpreadsheetControl.MenuCustomizationsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Modified")]
        public Boolean Modified {
            // Modified can be set through this style like any other member. No accessor here
            // treats it as read-only.
            get { return this.GetValue<Boolean>(SpreadsheetControl.ModifiedProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ModifiedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Modified")]
        public MarkupExtension Modified_Source
        {
            get { return GetSource_(SpreadsheetControl.ModifiedProperty); }
		    set { SetSource(SpreadsheetControl.ModifiedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Options")]
        public SpreadsheetControlOptions Options {
            // The whole SpreadsheetControlOptions object is passed to SetValue as one value. This
            // class exposes none of that object's individual settings.
            get { return this.GetValue<SpreadsheetControlOptions>(SpreadsheetControl.OptionsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.OptionsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Options")]
        public MarkupExtension Options_Source
        {
            get { return GetSource_(SpreadsheetControl.OptionsProperty); }
		    set { SetSource(SpreadsheetControl.OptionsProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "PivotTableStyleGalleryGroups")]
        public PivotTableStyleGalleryGroups PivotTableStyleGalleryGroups {
            // This member is hidden from IntelliSense and designers, like the chart and table
            // gallery groups.
            get { return this.GetValue<PivotTableStyleGalleryGroups>(SpreadsheetControl.PivotTableStyleGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.PivotTableStyleGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "PivotTableStyleGalleryGroups")]
        public MarkupExtension PivotTableStyleGalleryGroups_Source
        {
            get { return GetSource_(SpreadsheetControl.PivotTableStyleGalleryGroupsProperty); }
		    set { SetSource(SpreadsheetControl.PivotTableStyleGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "PivotTableStylePopupGalleryGroups")]
        public PivotTableStylePopupGalleryGroups PivotTableStylePopupGalleryGroups {
            // Unlike ChartStylePopupGalleryGroups, this popup member has its own
            // PivotTableStylePopupGalleryGroups type, distinct from the non-popup member above.
            get { return this.GetValue<PivotTableStylePopupGalleryGroups>(SpreadsheetControl.PivotTableStylePopupGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.PivotTableStylePopupGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "PivotTableStylePopupGalleryGroups")]
        public MarkupExtension PivotTableStylePopupGalleryGroups_Source
        {
            get { return GetSource_(SpreadsheetControl.PivotTableStylePopupGalleryGroupsProperty); }
		    set { SetSource(SpreadsheetControl.PivotTableStylePopupGalleryGroupsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ReadOnly")]
        public Boolean ReadOnly {
            // ReadOnly is only a stored flag here. Setting it through this style touches
            // ReadOnlyProperty and nothing else in this class.
            get { return this.GetValue<Boolean>(SpreadsheetControl.ReadOnlyProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ReadOnlyProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ReadOnly")]
        public MarkupExtension ReadOnly_Source
        {
            get { return GetSource_(SpreadsheetControl.ReadOnlyProperty); }
		    set { SetSource(SpreadsheetControl.ReadOnlyProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Ribbon")]
        public DevExpress.Xpf.Ribbon.RibbonControl Ribbon {
            // The type is written fully qualified, as with BarManager. Both members of the pair
            // carry the hiding attributes.
            get { return this.GetValue<DevExpress.Xpf.Ribbon.RibbonControl>(SpreadsheetControl.RibbonProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.RibbonProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Ribbon")]
        public MarkupExtension Ribbon_Source
        {
            get { return GetSource_(SpreadsheetControl.RibbonProperty); }
		    set { SetSource(SpreadsheetControl.RibbonProperty, value); }
        }
        /// <summary>
        /// Only Browsable(false) is applied, without EditorBrowsable. The selection members are
        /// therefore hidden from property grids but still appear in IntelliSense.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "SelectedCell")]
        public Range SelectedCell {
            // SelectedCell and Selection further down are both typed Range but use different keys,
            // so assigning one does not change the other here.
            get { return this.GetValue<Range>(SpreadsheetControl.SelectedCellProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectedCellProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "SelectedCell")]
        public MarkupExtension SelectedCell_Source
        {
            get { return GetSource_(SpreadsheetControl.SelectedCellProperty); }
		    set { SetSource(SpreadsheetControl.SelectedCellProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "SelectedComment")]
        public Comment SelectedComment {
            // Comment is resolved through the imports. The value member and its source both use
            // SelectedCommentProperty.
            get { return this.GetValue<Comment>(SpreadsheetControl.SelectedCommentProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectedCommentProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "SelectedComment")]
        public MarkupExtension SelectedComment_Source
        {
            get { return GetSource_(SpreadsheetControl.SelectedCommentProperty); }
		    set { SetSource(SpreadsheetControl.SelectedCommentProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "SelectedPicture")]
        public Picture SelectedPicture {
            // Picture is unqualified. Like the other selection members, this pair is hidden only
            // from property grids.
            get { return this.GetValue<Picture>(SpreadsheetControl.SelectedPictureProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectedPictureProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "SelectedPicture")]
        public MarkupExtension SelectedPicture_Source
        {
            get { return GetSource_(SpreadsheetControl.SelectedPictureProperty); }
		    set { SetSource(SpreadsheetControl.SelectedPictureProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "SelectedShape")]
        public Shape SelectedShape {
            // System.Windows.Shapes is not imported, so Shape here resolves from one of the
            // imported namespaces rather than from the WPF shapes library.
            get { return this.GetValue<Shape>(SpreadsheetControl.SelectedShapeProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectedShapeProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "SelectedShape")]
        public MarkupExtension SelectedShape_Source
        {
            get { return GetSource_(SpreadsheetControl.SelectedShapeProperty); }
		    set { SetSource(SpreadsheetControl.SelectedShapeProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Selection")]
        public Range Selection {
            // This uses the same Range type as SelectedCell, keyed on SelectionProperty.
            get { return this.GetValue<Range>(SpreadsheetControl.SelectionProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SelectionProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Selection")]
        public MarkupExtension Selection_Source
        {
            get { return GetSource_(SpreadsheetControl.SelectionProperty); }
		    set { SetSource(SpreadsheetControl.SelectionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ShowCellToolTipMode")]
        public ShowCellToolTipMode ShowCellToolTipMode {
            // The property name equals its type name. The property is stored independently of
            // CellToolTip, which uses its own key.
            get { return this.GetValue<ShowCellToolTipMode>(SpreadsheetControl.ShowCellToolTipModeProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ShowCellToolTipModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ShowCellToolTipMode")]
        public MarkupExtension ShowCellToolTipMode_Source
        {
            get { return GetSource_(SpreadsheetControl.ShowCellToolTipModeProperty); }
		    set { SetSource(SpreadsheetControl.ShowCellToolTipModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ShowFormulaBar")]
        public Boolean ShowFormulaBar {
            // ShowFormulaBar stands apart from the FormulaBarShow* flags above. No code here ties
            // them together.
            get { return this.GetValue<Boolean>(SpreadsheetControl.ShowFormulaBarProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ShowFormulaBarProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ShowFormulaBar")]
        public MarkupExtension ShowFormulaBar_Source
        {
            get { return GetSource_(SpreadsheetControl.ShowFormulaBarProperty); }
		    set { SetSource(SpreadsheetControl.ShowFormulaBarProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ShowTabSelector")]
        public Boolean ShowTabSelector {
            // The accessors use ShowTabSelectorProperty on both sides, and the _Source member
            // names the same property in its attribute.
            get { return this.GetValue<Boolean>(SpreadsheetControl.ShowTabSelectorProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.ShowTabSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "ShowTabSelector")]
        public MarkupExtension ShowTabSelector_Source
        {
            get { return GetSource_(SpreadsheetControl.ShowTabSelectorProperty); }
		    set { SetSource(SpreadsheetControl.ShowTabSelectorProperty, value); }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "TableStyleGalleryGroups")]
        public TableStyleGalleryGroups TableStyleGalleryGroups {
            // This is a hidden gallery-group member, like the chart and pivot ones, and it is
            // typed as its own TableStyleGalleryGroups class.
            get { return this.GetValue<TableStyleGalleryGroups>(SpreadsheetControl.TableStyleGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.TableStyleGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "TableStyleGalleryGroups")]
        public MarkupExtension TableStyleGalleryGroups_Source
        {
            get { return GetSource_(SpreadsheetControl.TableStyleGalleryGroupsProperty); }
		    set { SetSource(SpreadsheetControl.TableStyleGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "TableStylePopupGalleryGroups")]
        public TableStylePopupGalleryGroups TableStylePopupGalleryGroups {
            // The popup member has its own TableStylePopupGalleryGroups type, which matches the
            // pivot pattern rather than the chart one.
            get { return this.GetValue<TableStylePopupGalleryGroups>(SpreadsheetControl.TableStylePopupGalleryGroupsProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.TableStylePopupGalleryGroupsProperty, value); }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "TableStylePopupGalleryGroups")]
        public MarkupExtension TableStylePopupGalleryGroups_Source
        {
            get { return GetSource_(SpreadsheetControl.TableStylePopupGalleryGroupsProperty); }
		    set { SetSource(SpreadsheetControl.TableStylePopupGalleryGroupsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Unit")]
        public DocumentUnit Unit {
            // DocumentUnit differs from the DocumentLayoutUnit used by LayoutUnit. Each property
            // keeps its own type and key.
            get { return this.GetValue<DocumentUnit>(SpreadsheetControl.UnitProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.UnitProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Unit")]
        public MarkupExtension Unit_Source
        {
            get { return GetSource_(SpreadsheetControl.UnitProperty); }
		    set { SetSource(SpreadsheetControl.UnitProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "VerticalScrollbarVisibility")]
        public SpreadsheetElementVisibility VerticalScrollbarVisibility {
            // This mirrors HorizontalScrollbarVisibility with the same
            // SpreadsheetElementVisibility type. Each axis has its own key.
            get { return this.GetValue<SpreadsheetElementVisibility>(SpreadsheetControl.VerticalScrollbarVisibilityProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.VerticalScrollbarVisibilityProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "VerticalScrollbarVisibility")]
        public MarkupExtension VerticalScrollbarVisibility_Source
        {
            get { return GetSource_(SpreadsheetControl.VerticalScrollbarVisibilityProperty); }
		    set { SetSource(SpreadsheetControl.VerticalScrollbarVisibilityProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Spreadsheet")]
        public SpreadsheetControl Spreadsheet {
            // This member is typed as SpreadsheetControl, the same type GetTargetType reports, and
            // is keyed on SpreadsheetControl.SpreadsheetProperty. It sits after
            // VerticalScrollbarVisibility, outside the alphabetical order the other pairs follow.
            get { return this.GetValue<SpreadsheetControl>(SpreadsheetControl.SpreadsheetProperty, typeof(SpreadsheetControl)); }
            set { SetValue(SpreadsheetControl.SpreadsheetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Spreadsheet.SpreadsheetControl), "Spreadsheet")]
        public MarkupExtension Spreadsheet_Source
        {
            // This is the final _Source member. Like every other, it passes the same key as its
            // value member to both GetSource_ and SetSource.
            get { return GetSource_(SpreadsheetControl.SpreadsheetProperty); }
		    set { SetSource(SpreadsheetControl.SpreadsheetProperty, value); }
        }
    }
}
