/*
 * Exposes the dependency properties of Pane as typed properties of a trigger extension, so a
 * trigger can set Pane values through ordinary property syntax. Each property follows one pattern.
 * Its getter calls the inherited GetValue<T> with the matching Pane dependency property and
 * typeof(Pane). Its setter hands the value to the inherited SetValue with that same property. The
 * class keeps no fields of its own, so all state lives behind those base calls. Collection-typed
 * properties and the crosshair brushes and line styles are hidden from designers; the seven
 * visible ones are grouped into the Navigation, Brushes and Behavior categories.
 */
using System.Windows;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using System.Collections.ObjectModel;
using System.ComponentModel.Design.Serialization;
using System.Windows.Media;
using System.Diagnostics.CodeAnalysis;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class PaneTriggerExtension : ChartElementTriggerExtension{
            /// <summary>
            /// Horizontal scroll bar options. The getter and setter must name the same Pane
            /// dependency property; if one were edited alone, a trigger would write one setting and
            /// read back another.
            /// </summary>
            [DXTypedStyleDescription(typeof(Pane), "AxisXScrollBarOptions")]
            [Category("Navigation")]
            public ScrollBarOptions AxisXScrollBarOptions { 
                get {
                    return GetValue<ScrollBarOptions>(Pane.AxisXScrollBarOptionsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.AxisXScrollBarOptionsProperty, value);
                }
            }
            /// <summary>
            /// Vertical counterpart of AxisXScrollBarOptions, bound to
            /// AxisYScrollBarOptionsProperty; the two axes are independent, so setting one leaves
            /// the other unchanged.
            /// </summary>
            [Category("Navigation")]
            [DXTypedStyleDescription(typeof(Pane), "AxisYScrollBarOptions")]
            public ScrollBarOptions AxisYScrollBarOptions { 
                get {
                    return GetValue<ScrollBarOptions>(Pane.AxisYScrollBarOptionsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.AxisYScrollBarOptionsProperty, value);
                }
            }
            /// <summary>
            /// Browsable(false) keeps this out of property grids and EditorBrowsable(Never) keeps
            /// it out of IntelliSense. The property is still public and can still be set from code
            /// or XAML.
            /// </summary>
            [EditorBrowsable(EditorBrowsableState.Never)]
            [Browsable(false)]
            [DXTypedStyleDescription(typeof(Pane), "CrosshairArgumentBrush")]
            public Brush CrosshairArgumentBrush { 
                get {
                    return GetValue<Brush>(Pane.CrosshairArgumentBrushProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.CrosshairArgumentBrushProperty, value);
                }
            }
            /// <summary>
            /// Separate from CrosshairArgumentBrush: the brush and this LineStyle are two distinct
            /// Pane properties, so a trigger that sets one leaves the other at whatever value it
            /// already had.
            /// </summary>
            [DXTypedStyleDescription(typeof(Pane), "CrosshairArgumentLineStyle")]
            [Browsable(false)]
            [EditorBrowsable(EditorBrowsableState.Never)]
            public LineStyle CrosshairArgumentLineStyle { 
                get {
                    return GetValue<LineStyle>(Pane.CrosshairArgumentLineStyleProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.CrosshairArgumentLineStyleProperty, value);
                }
            }
            /// <summary>
            /// Same pattern as CrosshairArgumentBrush, but keyed to CrosshairValueBrushProperty, so
            /// argument and value crosshair brushes are set independently.
            /// </summary>
            [EditorBrowsable(EditorBrowsableState.Never)]
            [DXTypedStyleDescription(typeof(Pane), "CrosshairValueBrush")]
            [Browsable(false)]
            public Brush CrosshairValueBrush { 
                get {
                    return GetValue<Brush>(Pane.CrosshairValueBrushProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.CrosshairValueBrushProperty, value);
                }
            }
            /// <summary>
            /// LineStyle partner of CrosshairValueBrush, stored under its own Pane property like
            /// the argument pair above.
            /// </summary>
            [EditorBrowsable(EditorBrowsableState.Never)]
            [Browsable(false)]
            [DXTypedStyleDescription(typeof(Pane), "CrosshairValueLineStyle")]
            public LineStyle CrosshairValueLineStyle { 
                get {
                    return GetValue<LineStyle>(Pane.CrosshairValueLineStyleProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.CrosshairValueLineStyleProperty, value);
                }
            }
            /// <summary>
            /// Visible in the Brushes category, next to DomainBrush; border and fill are separate
            /// Pane properties, so either can be set by a trigger without the other.
            /// </summary>
            [DXTypedStyleDescription(typeof(Pane), "DomainBorderBrush")]
            [Category("Brushes")]
            public Brush DomainBorderBrush { 
                get {
                    return GetValue<Brush>(Pane.DomainBorderBrushProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.DomainBorderBrushProperty, value);
                }
            }
            /// <summary>
            /// Fill brush of the domain. A null brush is forwarded to SetValue unchanged, because
            /// this setter does no checks of its own.
            /// </summary>
            [Category("Brushes")]
            [DXTypedStyleDescription(typeof(Pane), "DomainBrush")]
            public Brush DomainBrush { 
                get {
                    return GetValue<Brush>(Pane.DomainBrushProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.DomainBrushProperty, value);
                }
            }
            /// <summary>
            /// Declared bool? rather than bool, so null is an accepted value alongside true and
            /// false, and GetValue&lt;bool?&gt; is asked for the nullable type to match.
            /// </summary>
            [DXTypedStyleDescription(typeof(Pane), "EnableAxisXNavigation")]
            [Category("Navigation")]
            public bool? EnableAxisXNavigation { 
                get {
                    return GetValue<bool?>(Pane.EnableAxisXNavigationProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.EnableAxisXNavigationProperty, value);
                }
            }
            /// <summary>
            /// Y-axis counterpart of EnableAxisXNavigation, also nullable and also in the
            /// Navigation category.
            /// </summary>
            [Category("Navigation")]
            [DXTypedStyleDescription(typeof(Pane), "EnableAxisYNavigation")]
            public bool? EnableAxisYNavigation { 
                get {
                    return GetValue<bool?>(Pane.EnableAxisYNavigationProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.EnableAxisYNavigationProperty, value);
                }
            }
            /// <summary>
            /// A plain double, unlike the nullable navigation flags, so this property cannot hold
            /// null. Zero, negative or NaN values pass straight to SetValue with no range check in
            /// this class.
            /// </summary>
            [DXTypedStyleDescription(typeof(Pane), "MirrorHeight")]
            [Category("Behavior")]
            public double MirrorHeight { 
                get {
                    return GetValue<double>(Pane.MirrorHeightProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.MirrorHeightProperty, value);
                }
            }
            /// <summary>
            /// The element type is object, so the compiler accepts items of any type here, unlike
            /// the typed item collections below.
            /// </summary>
            [DXTypedStyleDescription(typeof(Pane), "PaneItems")]
            [EditorBrowsable(EditorBrowsableState.Never)]
            [Browsable(false)]
            public ObservableCollection<object> PaneItems { 
                get {
                    return GetValue<ObservableCollection<object>>(Pane.PaneItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.PaneItemsProperty, value);
                }
            }
            /// <summary>
            /// Hidden, like every collection-typed property in this class; the setter swaps the
            /// whole ObservableCollection reference rather than editing its items.
            /// </summary>
            [DXTypedStyleDescription(typeof(Pane), "Pseudo3DPointItems")]
            [Browsable(false)]
            [EditorBrowsable(EditorBrowsableState.Never)]
            public ObservableCollection<SeriesPointItem> Pseudo3DPointItems { 
                get {
                    return GetValue<ObservableCollection<SeriesPointItem>>(Pane.Pseudo3DPointItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.Pseudo3DPointItemsProperty, value);
                }
            }
            [EditorBrowsable(EditorBrowsableState.Never)]
            [Browsable(false)]
            [DXTypedStyleDescription(typeof(Pane), "SeriesLabelItems")]
            public ObservableCollection<SeriesLabelItem> SeriesLabelItems { 
                get {
                    return GetValue<ObservableCollection<SeriesLabelItem>>(Pane.SeriesLabelItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.SeriesLabelItemsProperty, value);
                }
            }
            [Browsable(false)]
            [EditorBrowsable(EditorBrowsableState.Never)]
            [DXTypedStyleDescription(typeof(Pane), "TotalLabelItems")]
            public ObservableCollection<StackedBarTotalLabelItem> TotalLabelItems { 
                get {
                    return GetValue<ObservableCollection<StackedBarTotalLabelItem>>(Pane.TotalLabelItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.TotalLabelItemsProperty, value);
                }
            }
            /// <summary>
            /// The type is ReadOnlyObservableCollection, so items cannot be added through the
            /// wrapper itself. A trigger can only supply a different collection instance through
            /// SetValue.
            /// </summary>
            [DXTypedStyleDescription(typeof(Pane), "Annotations")]
            [Browsable(false)]
            [EditorBrowsable(EditorBrowsableState.Never)]
            public ReadOnlyObservableCollection<Annotation> Annotations { 
                get {
                    return GetValue<ReadOnlyObservableCollection<Annotation>>(Pane.AnnotationsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.AnnotationsProperty, value);
                }
            }
            /// <summary>
            /// Distinct from AxisXScrollBarOptions: this ScrollBarItem has its own dependency
            /// property and is hidden from designers, while the options property above is visible
            /// under Navigation.
            /// </summary>
            [Browsable(false)]
            [DXTypedStyleDescription(typeof(Pane), "AxisXScrollBarItem")]
            [EditorBrowsable(EditorBrowsableState.Never)]
            public ScrollBarItem AxisXScrollBarItem { 
                get {
                    return GetValue<ScrollBarItem>(Pane.AxisXScrollBarItemProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.AxisXScrollBarItemProperty, value);
                }
            }
            /// <summary>
            /// Y-axis counterpart of AxisXScrollBarItem, keyed to AxisYScrollBarItemProperty.
            /// </summary>
            [Browsable(false)]
            [EditorBrowsable(EditorBrowsableState.Never)]
            [DXTypedStyleDescription(typeof(Pane), "AxisYScrollBarItem")]
            public ScrollBarItem AxisYScrollBarItem { 
                get {
                    return GetValue<ScrollBarItem>(Pane.AxisYScrollBarItemProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.AxisYScrollBarItemProperty, value);
                }
            }
            /// <summary>
            /// One of three constant-line collections, alongside ConstantLineInFrontItems and
            /// ConstantLineTitleItems. Each is a separate Pane property, so replacing one
            /// collection does not affect the other two.
            /// </summary>
            [DXTypedStyleDescription(typeof(Pane), "ConstantLineBehindItems")]
            [EditorBrowsable(EditorBrowsableState.Never)]
            [Browsable(false)]
            public ReadOnlyObservableCollection<ConstantLineItem> ConstantLineBehindItems { 
                get {
                    return GetValue<ReadOnlyObservableCollection<ConstantLineItem>>(Pane.ConstantLineBehindItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.ConstantLineBehindItemsProperty, value);
                }
            }
            /// <summary>
            /// Same element type as ConstantLineBehindItems but a separate property, so the two
            /// collections are never the same setting.
            /// </summary>
            [Browsable(false)]
            [EditorBrowsable(EditorBrowsableState.Never)]
            [DXTypedStyleDescription(typeof(Pane), "ConstantLineInFrontItems")]
            public ReadOnlyObservableCollection<ConstantLineItem> ConstantLineInFrontItems { 
                get {
                    return GetValue<ReadOnlyObservableCollection<ConstantLineItem>>(Pane.ConstantLineInFrontItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.ConstantLineInFrontItemsProperty, value);
                }
            }
            /// <summary>
            /// Holds ConstantLineTitleItem rather than ConstantLineItem, so the compiler rejects
            /// passing either line collection here.
            /// </summary>
            [EditorBrowsable(EditorBrowsableState.Never)]
            [Browsable(false)]
            [DXTypedStyleDescription(typeof(Pane), "ConstantLineTitleItems")]
            public ReadOnlyObservableCollection<ConstantLineTitleItem> ConstantLineTitleItems { 
                get {
                    return GetValue<ReadOnlyObservableCollection<ConstantLineTitleItem>>(Pane.ConstantLineTitleItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.ConstantLineTitleItemsProperty, value);
                }
            }
            /// <summary>
            /// Unlike most item collections here, this is a mutable ObservableCollection, yet it is
            /// still hidden from designers like the rest.
            /// </summary>
            [Browsable(false)]
            [EditorBrowsable(EditorBrowsableState.Never)]
            [DXTypedStyleDescription(typeof(Pane), "CrosshairLinesGeometry")]
            public ObservableCollection<CrosshairLinePresentationData> CrosshairLinesGeometry { 
                get {
                    return GetValue<ObservableCollection<CrosshairLinePresentationData>>(Pane.CrosshairLinesGeometryProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.CrosshairLinesGeometryProperty, value);
                }
            }
            /// <summary>
            /// Indicators and their labels live in two separate properties, IndicatorItems and
            /// IndicatorLabelItems, with different element types.
            /// </summary>
            [Browsable(false)]
            [EditorBrowsable(EditorBrowsableState.Never)]
            [DXTypedStyleDescription(typeof(Pane), "IndicatorItems")]
            public ReadOnlyObservableCollection<IndicatorItem> IndicatorItems { 
                get {
                    return GetValue<ReadOnlyObservableCollection<IndicatorItem>>(Pane.IndicatorItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.IndicatorItemsProperty, value);
                }
            }
            [Browsable(false)]
            [EditorBrowsable(EditorBrowsableState.Never)]
            [DXTypedStyleDescription(typeof(Pane), "IndicatorLabelItems")]
            public ReadOnlyObservableCollection<IndicatorLabelItem> IndicatorLabelItems { 
                get {
                    return GetValue<ReadOnlyObservableCollection<IndicatorLabelItem>>(Pane.IndicatorLabelItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.IndicatorLabelItemsProperty, value);
                }
            }
            /// <summary>
            /// The collection type is written fully qualified because the using directives of this
            /// file do not import DevExpress.Xpf.Charts.Native.
            /// </summary>
            [EditorBrowsable(EditorBrowsableState.Never)]
            [Browsable(false)]
            [DXTypedStyleDescription(typeof(Pane), "Legends")]
            public DevExpress.Xpf.Charts.Native.PaneTargetLegendsCollection Legends { 
                get {
                    return GetValue<DevExpress.Xpf.Charts.Native.PaneTargetLegendsCollection>(Pane.LegendsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.LegendsProperty, value);
                }
            }
            [EditorBrowsable(EditorBrowsableState.Never)]
            [Browsable(false)]
            [DXTypedStyleDescription(typeof(Pane), "SeriesItems")]
            public ReadOnlyObservableCollection<SeriesItem> SeriesItems { 
                get {
                    return GetValue<ReadOnlyObservableCollection<SeriesItem>>(Pane.SeriesItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.SeriesItemsProperty, value);
                }
            }
            /// <summary>
            /// Last member of the same getter and setter pattern. A new Pane property needs a
            /// property here that names the same dependency property in both accessors and in the
            /// description attribute.
            /// </summary>
            [EditorBrowsable(EditorBrowsableState.Never)]
            [Browsable(false)]
            [DXTypedStyleDescription(typeof(Pane), "StripItems")]
            public ReadOnlyObservableCollection<StripItem> StripItems { 
                get {
                    return GetValue<ReadOnlyObservableCollection<StripItem>>(Pane.StripItemsProperty, typeof(Pane)); 
                }
                set {
                    SetValue(Pane.StripItemsProperty, value);
                }
            }
    }
}
