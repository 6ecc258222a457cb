/*
 * Exposes the dependency properties of DevExpress.Xpf.Grid.BaseColumn as ordinary typed CLR
 * properties on a class derived from DXFrameworkContentElementTriggerExtension. Every getter
 * passes the matching BaseColumn dependency-property identifier, with typeof(BaseColumn) as the
 * owner type, to the inherited generic GetValue<T>. Every setter passes the same identifier and
 * the new value to the inherited SetValue. The class declares no fields, so any state lives in the
 * base class. Each property carries a DXTypedStyleDescription attribute pairing BaseColumn with a
 * member name, plus designer attributes that decide whether and where it appears in property grids
 * and code completion.
 */
namespace DevExpress.Xpf.Grid.TypedStyles {
    using System.ComponentModel;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Media;
    using DevExpress.Xpf.TypedStyles;
    
    /// <summary>
    /// Adds only pass-through properties and no constructor or fields. Construction, storage and
    /// the meaning of GetValue and SetValue all come from the base trigger extension, so a change
    /// to how values are held belongs there, not here.
    /// </summary>
    public class BaseColumnTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementTriggerExtension {
        /// <summary>
        /// The description attribute names the BaseColumn member as a string that matches this
        /// wrapper's name. The getter and setter below must both use the same field,
        /// ActualVisibleIndexProperty, or reads and writes would reach different column properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualVisibleIndex")]
        [Browsable(false)]
        public int ActualVisibleIndex {
            // T is int, the type this wrapper declares, so callers get an int back without
            // casting. Every getter in the class also passes typeof(BaseColumn), while no setter
            // passes an owner type.
            get { return GetValue<int>(DevExpress.Xpf.Grid.BaseColumn.ActualVisibleIndexProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            // Writes through the same identifier the getter reads, which is the invariant every
            // wrapper in this class keeps.
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualVisibleIndexProperty, value); }
        }
        /// <summary>
        /// Category strings group properties in a property grid, and AllowBestFit shares the
        /// BestFit group with BestFitWidth. Its type is DevExpress.Utils.DefaultBoolean, not bool,
        /// so a value set here must be that enum rather than true or false.
        /// </summary>
        [Category("BestFit")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "AllowBestFit")]
        public DevExpress.Utils.DefaultBoolean AllowBestFit {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(DevExpress.Xpf.Grid.BaseColumn.AllowBestFitProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.AllowBestFitProperty, value); }
        }
        /// <summary>
        /// Pairs by name with ActualAllowMoving further down, but that one is a bool and each wraps
        /// its own dependency property. Setting this wrapper therefore never writes
        /// ActualAllowMovingProperty through this class.
        /// </summary>
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "AllowMoving")]
        public DevExpress.Utils.DefaultBoolean AllowMoving {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(DevExpress.Xpf.Grid.BaseColumn.AllowMovingProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.AllowMovingProperty, value); }
        }
        /// <summary>
        /// Unlike the DefaultBoolean permission flags around it, AllowPrinting is a plain bool, so
        /// it has exactly two values for a trigger to match.
        /// </summary>
        [Category("Appearance Print")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "AllowPrinting")]
        public bool AllowPrinting {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.AllowPrintingProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.AllowPrintingProperty, value); }
        }
        /// <summary>
        /// Like AllowMoving, this DefaultBoolean wrapper is separate from the bool
        /// ActualAllowResizing below; each accessor touches only AllowResizingProperty.
        /// </summary>
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "AllowResizing")]
        public DevExpress.Utils.DefaultBoolean AllowResizing {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(DevExpress.Xpf.Grid.BaseColumn.AllowResizingProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.AllowResizingProperty, value); }
        }
        /// <summary>
        /// Browsable(false) hides the property from property grids, and EditorBrowsable(Never) also
        /// hides it from code completion. Code and markup that name it still compile and reach the
        /// column property.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "AllowSearchHeaderHighlighting")]
        public bool AllowSearchHeaderHighlighting {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.AllowSearchHeaderHighlightingProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.AllowSearchHeaderHighlightingProperty, value); }
        }
        /// <summary>
        /// A double in the BestFit group, unlike Width further down, which uses the GridColumnWidth
        /// type.
        /// </summary>
        [Category("BestFit")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "BestFitWidth")]
        public double BestFitWidth {
            get { return GetValue<double>(DevExpress.Xpf.Grid.BaseColumn.BestFitWidthProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.BestFitWidthProperty, value); }
        }
        /// <summary>
        /// The tooltip template set here is distinct from ActualCellToolTipTemplate below; each
        /// wrapper reads and writes only its own dependency property.
        /// </summary>
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "CellToolTipTemplate")]
        public DataTemplate CellToolTipTemplate {
            get { return GetValue<DataTemplate>(DevExpress.Xpf.Grid.BaseColumn.CellToolTipTemplateProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.CellToolTipTemplateProperty, value); }
        }
        /// <summary>
        /// Typed as the grid's ColumnPosition enum and hidden from both property grids and code
        /// completion, like the other internal-looking layout flags in this class.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ColumnPosition")]
        public DevExpress.Xpf.Grid.ColumnPosition ColumnPosition {
            get { return GetValue<DevExpress.Xpf.Grid.ColumnPosition>(DevExpress.Xpf.Grid.BaseColumn.ColumnPositionProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ColumnPositionProperty, value); }
        }
        /// <summary>
        /// Fixed is a FixedStyle enum, while FixedWidth just below is a separate bool. They share a
        /// prefix but wrap distinct dependency properties.
        /// </summary>
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "Fixed")]
        public DevExpress.Xpf.Grid.FixedStyle Fixed {
            get { return GetValue<DevExpress.Xpf.Grid.FixedStyle>(DevExpress.Xpf.Grid.BaseColumn.FixedProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.FixedProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "FixedWidth")]
        public bool FixedWidth {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.FixedWidthProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.FixedWidthProperty, value); }
        }
        /// <summary>
        /// HasBottomElement and HasTopElement carry EditorBrowsable(Never) as well as
        /// Browsable(false), so they are hidden from code completion too.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HasBottomElement")]
        public bool HasBottomElement {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.HasBottomElementProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HasBottomElementProperty, value); }
        }
        /// <summary>
        /// HasLeftSibling and HasRightSibling carry only Browsable(false). Unlike HasBottomElement
        /// and HasTopElement, they are still offered in code completion.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HasLeftSibling")]
        public bool HasLeftSibling {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.HasLeftSiblingProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HasLeftSiblingProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HasRightSibling")]
        public bool HasRightSibling {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.HasRightSiblingProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HasRightSiblingProperty, value); }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HasTopElement")]
        public bool HasTopElement {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.HasTopElementProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HasTopElementProperty, value); }
        }
        /// <summary>
        /// Header is typed object, so any content (text, an element or a data item) passes through
        /// unchanged. Because T is object, the getter returns it without conversion, and
        /// HeaderCaption further down is a separate object-typed property.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "Header")]
        public object Header {
            get { return GetValue<object>(DevExpress.Xpf.Grid.BaseColumn.HeaderProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HeaderProperty, value); }
        }
        /// <summary>
        /// HeaderImageStyle and HeaderStyle both take a Style but wrap different dependency
        /// properties, so a style meant for the header image is not applied to the header through
        /// this wrapper.
        /// </summary>
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HeaderImageStyle")]
        public Style HeaderImageStyle {
            get { return GetValue<Style>(DevExpress.Xpf.Grid.BaseColumn.HeaderImageStyleProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HeaderImageStyleProperty, value); }
        }
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HeaderStyle")]
        public Style HeaderStyle {
            get { return GetValue<Style>(DevExpress.Xpf.Grid.BaseColumn.HeaderStyleProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HeaderStyleProperty, value); }
        }
        /// <summary>
        /// HeaderTemplate and HeaderTemplateSelector are independent wrappers. Setting one here
        /// does not clear or change the other, and ActualHeaderTemplateSelector below is a third,
        /// separate property.
        /// </summary>
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HeaderTemplate")]
        public DataTemplate HeaderTemplate {
            get { return GetValue<DataTemplate>(DevExpress.Xpf.Grid.BaseColumn.HeaderTemplateProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HeaderTemplateProperty, value); }
        }
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HeaderTemplateSelector")]
        public DataTemplateSelector HeaderTemplateSelector {
            get { return GetValue<DataTemplateSelector>(DevExpress.Xpf.Grid.BaseColumn.HeaderTemplateSelectorProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HeaderTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// The tooltip content is object-typed like Header, while its template is set separately
        /// through HeaderToolTipTemplate just below.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HeaderToolTip")]
        public object HeaderToolTip {
            get { return GetValue<object>(DevExpress.Xpf.Grid.BaseColumn.HeaderToolTipProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HeaderToolTipProperty, value); }
        }
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HeaderToolTipTemplate")]
        public DataTemplate HeaderToolTipTemplate {
            get { return GetValue<DataTemplate>(DevExpress.Xpf.Grid.BaseColumn.HeaderToolTipTemplateProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HeaderToolTipTemplateProperty, value); }
        }
        /// <summary>
        /// Uses the WPF System.Windows.HorizontalAlignment enum, unlike ImageAlignment below.
        /// </summary>
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HorizontalHeaderContentAlignment")]
        public HorizontalAlignment HorizontalHeaderContentAlignment {
            get { return GetValue<HorizontalAlignment>(DevExpress.Xpf.Grid.BaseColumn.HorizontalHeaderContentAlignmentProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HorizontalHeaderContentAlignmentProperty, value); }
        }
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "Image")]
        public ImageSource Image {
            get { return GetValue<ImageSource>(DevExpress.Xpf.Grid.BaseColumn.ImageProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ImageProperty, value); }
        }
        /// <summary>
        /// ImageAlignment is typed System.Drawing.StringAlignment, a GDI+ enum rather than a WPF
        /// one. It is fully qualified, so the using directives above do not cover it, and the
        /// System.Drawing types must be available to compile this file.
        /// </summary>
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ImageAlignment")]
        public System.Drawing.StringAlignment ImageAlignment {
            get { return GetValue<System.Drawing.StringAlignment>(DevExpress.Xpf.Grid.BaseColumn.ImageAlignmentProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ImageAlignmentProperty, value); }
        }
        /// <summary>
        /// MaxWidth and MinWidth are plain doubles. For example, a minimum of 40 pixels is set as
        /// 40.0, while Width below needs a GridColumnWidth value instead.
        /// </summary>
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "MaxWidth")]
        public double MaxWidth {
            get { return GetValue<double>(DevExpress.Xpf.Grid.BaseColumn.MaxWidthProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.MaxWidthProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "MinWidth")]
        public double MinWidth {
            get { return GetValue<double>(DevExpress.Xpf.Grid.BaseColumn.MinWidthProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.MinWidthProperty, value); }
        }
        /// <summary>
        /// Visible is a bool, separate from VisibleIndex below. Writing one through these wrappers
        /// does not write the other's dependency property.
        /// </summary>
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "Visible")]
        public bool Visible {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.VisibleProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.VisibleProperty, value); }
        }
        /// <summary>
        /// Hidden from property grids only, and distinct from ActualVisibleIndex at the top of the
        /// class, although both are int.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "VisibleIndex")]
        public int VisibleIndex {
            get { return GetValue<int>(DevExpress.Xpf.Grid.BaseColumn.VisibleIndexProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.VisibleIndexProperty, value); }
        }
        /// <summary>
        /// The only width here typed GridColumnWidth rather than double. Values for MinWidth,
        /// MaxWidth, BestFitWidth, ActualWidth or ActualHeaderWidth cannot be assigned to it
        /// directly as the same type.
        /// </summary>
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "Width")]
        public DevExpress.Xpf.Grid.GridColumnWidth Width {
            get { return GetValue<DevExpress.Xpf.Grid.GridColumnWidth>(DevExpress.Xpf.Grid.BaseColumn.WidthProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.WidthProperty, value); }
        }
        /// <summary>
        /// Hidden from both property grids and code completion, and separate from the two
        /// visible-index wrappers above.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualCollectionIndex")]
        public int ActualCollectionIndex {
            get { return GetValue<int>(DevExpress.Xpf.Grid.BaseColumn.ActualCollectionIndexProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualCollectionIndexProperty, value); }
        }
        /// <summary>
        /// From here to the end of the class, the properties have no Category attribute, so
        /// property grids put them in their default group. None of them has a Browsable attribute
        /// either, so they stay visible there.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualAllowMoving")]
        public bool ActualAllowMoving {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.ActualAllowMovingProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualAllowMovingProperty, value); }
        }
        /// <summary>
        /// Reads and writes ActualAllowResizingProperty as a bool, independently of the
        /// DefaultBoolean AllowResizing wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualAllowResizing")]
        public bool ActualAllowResizing {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.ActualAllowResizingProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualAllowResizingProperty, value); }
        }
        /// <summary>
        /// The four separator wrappers are typed Brush even though their names end in Color. A
        /// value set here must be a Brush object, such as a solid colour brush, not a Color struct.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualBandCellLeftSeparatorColor")]
        public Brush ActualBandCellLeftSeparatorColor {
            get { return GetValue<Brush>(DevExpress.Xpf.Grid.BaseColumn.ActualBandCellLeftSeparatorColorProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualBandCellLeftSeparatorColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualBandCellRightSeparatorColor")]
        public Brush ActualBandCellRightSeparatorColor {
            get { return GetValue<Brush>(DevExpress.Xpf.Grid.BaseColumn.ActualBandCellRightSeparatorColorProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualBandCellRightSeparatorColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualBandHeaderLeftSeparatorColor")]
        public Brush ActualBandHeaderLeftSeparatorColor {
            get { return GetValue<Brush>(DevExpress.Xpf.Grid.BaseColumn.ActualBandHeaderLeftSeparatorColorProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualBandHeaderLeftSeparatorColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualBandHeaderRightSeparatorColor")]
        public Brush ActualBandHeaderRightSeparatorColor {
            get { return GetValue<Brush>(DevExpress.Xpf.Grid.BaseColumn.ActualBandHeaderRightSeparatorColorProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualBandHeaderRightSeparatorColorProperty, value); }
        }
        /// <summary>
        /// The left and right separator widths are doubles and wrap separate dependency properties
        /// from the separator brushes above.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualBandLeftSeparatorWidth")]
        public double ActualBandLeftSeparatorWidth {
            get { return GetValue<double>(DevExpress.Xpf.Grid.BaseColumn.ActualBandLeftSeparatorWidthProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualBandLeftSeparatorWidthProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualBandRightSeparatorWidth")]
        public double ActualBandRightSeparatorWidth {
            get { return GetValue<double>(DevExpress.Xpf.Grid.BaseColumn.ActualBandRightSeparatorWidthProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualBandRightSeparatorWidthProperty, value); }
        }
        /// <summary>
        /// The Actual template wrappers mirror CellToolTipTemplate, HeaderTemplateSelector and
        /// HeaderToolTipTemplate by name. Each one reads and writes only its own Actual dependency
        /// property.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualCellToolTipTemplate")]
        public DataTemplate ActualCellToolTipTemplate {
            get { return GetValue<DataTemplate>(DevExpress.Xpf.Grid.BaseColumn.ActualCellToolTipTemplateProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualCellToolTipTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualHeaderTemplateSelector")]
        public DataTemplateSelector ActualHeaderTemplateSelector {
            get { return GetValue<DataTemplateSelector>(DevExpress.Xpf.Grid.BaseColumn.ActualHeaderTemplateSelectorProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualHeaderTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualHeaderToolTipTemplate")]
        public DataTemplate ActualHeaderToolTipTemplate {
            get { return GetValue<DataTemplate>(DevExpress.Xpf.Grid.BaseColumn.ActualHeaderToolTipTemplateProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualHeaderToolTipTemplateProperty, value); }
        }
        /// <summary>
        /// ActualHeaderWidth and ActualWidth are doubles, unlike the GridColumnWidth-typed Width,
        /// and each wraps its own dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualHeaderWidth")]
        public double ActualHeaderWidth {
            get { return GetValue<double>(DevExpress.Xpf.Grid.BaseColumn.ActualHeaderWidthProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualHeaderWidthProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ActualWidth")]
        public double ActualWidth {
            get { return GetValue<double>(DevExpress.Xpf.Grid.BaseColumn.ActualWidthProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ActualWidthProperty, value); }
        }
        /// <summary>
        /// HeaderCaption is object-typed like Header but wraps HeaderCaptionProperty, so a value
        /// set through Header does not appear here through this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "HeaderCaption")]
        public object HeaderCaption {
            get { return GetValue<object>(DevExpress.Xpf.Grid.BaseColumn.HeaderCaptionProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.HeaderCaptionProperty, value); }
        }
        /// <summary>
        /// A bool that reads and writes IsAutoGeneratedProperty, with no designer attributes
        /// besides the description.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "IsAutoGenerated")]
        public bool IsAutoGenerated {
            get { return GetValue<bool>(DevExpress.Xpf.Grid.BaseColumn.IsAutoGeneratedProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.IsAutoGeneratedProperty, value); }
        }
        /// <summary>
        /// The only wrapper whose type is another grid object, BandBase, rather than a value, enum,
        /// template, style or brush.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.BaseColumn), "ParentBand")]
        public DevExpress.Xpf.Grid.BandBase ParentBand {
            get { return GetValue<DevExpress.Xpf.Grid.BandBase>(DevExpress.Xpf.Grid.BaseColumn.ParentBandProperty, typeof(DevExpress.Xpf.Grid.BaseColumn)); }
            set { SetValue(DevExpress.Xpf.Grid.BaseColumn.ParentBandProperty, value); }
        }
    }
}
