/*
 * Exposes the dependency properties of Chart3DControl as strongly typed CLR properties on a style
 * object, so a style for that control can be written with compile-checked member names and types
 * instead of raw setter entries. Each chart property appears as a pair. The typed member reads
 * through GetValue<T>, passing the dependency property identifier and Chart3DControl as owner
 * type, and writes through SetValue. The member with the _Source suffix reads and writes a
 * MarkupExtension for the same identifier through GetSource_ and SetSource. Both halves of a pair
 * address one dependency property, so the inherited SetValue and SetSource decide what happens
 * when both are set.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    using System;
    using System.ComponentModel;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Media;
    using System.Windows.Media.Effects;
    using System.Windows.Markup;
    using System.Windows.Media.Animation;
    using System.Windows.Media.Media3D;
    /// <summary>
    /// Derives from ChartControlBaseStyle and adds only properties whose identifiers are declared
    /// on Chart3DControl. The class declares no fields, so it keeps no state of its own. Every
    /// accessor forwards to an inherited helper keyed by a static dependency property field.
    /// </summary>
    public class Chart3DControlStyle : ChartControlBaseStyle {
        /// <summary>
        /// Overrides the target type with Chart3DControl. Every typed getter below also passes
        /// typeof(Chart3DControl) as its second argument, so the override and those arguments must
        /// name the same control or the two would disagree.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(Chart3DControl);
        }
        /// <summary>
        /// This is the attribute pattern for every pair. DXTypedStyleDescription receives the owner
        /// type and the property name as a string, and Category files the member under a designer
        /// group. The string repeats the name of the dependency property and is not checked against
        /// it at compile time, so a rename on Chart3DControl needs a matching edit here.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "AggregateFunction"), Category("Data")]
        public AggregateFunction AggregateFunction {
            // The generic argument fixes the returned CLR type, here AggregateFunction, so callers
            // need no cast from object. The owner type goes along with the identifier for the
            // inherited lookup.
            get { return GetValue<AggregateFunction>(Chart3DControl.AggregateFunctionProperty, typeof(Chart3DControl)); }
            // Writes under AggregateFunctionProperty, the same key the getter reads, so the two
            // accessors of a typed member stay paired only while they name one identifier.
            set { SetValue(Chart3DControl.AggregateFunctionProperty, value); }
        }
        /// <summary>
        /// This twin repeats the description and category of the typed member, so both list under
        /// Data. It accepts any MarkupExtension, such as a Binding or a resource reference written
        /// in XAML, in place of a literal AggregateFunction value.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "AggregateFunction"), Category("Data")]
        public MarkupExtension AggregateFunction_Source {
            // Unlike the typed getter, this passes only the identifier, with no owner type and no
            // generic argument, because the result is always declared as MarkupExtension whatever
            // the property type is.
            get { return GetSource_(Chart3DControl.AggregateFunctionProperty); }
            set { SetSource(Chart3DControl.AggregateFunctionProperty, value); }
        }
        /// <summary>
        /// Size3D is a struct, so the typed getter hands back a copy. To change one dimension, read
        /// the value into a local, edit the copy, then assign the whole Size3D back through the
        /// setter.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "AspectRatio"), Category("Presentation")]
        public Size3D AspectRatio {
            get { return GetValue<Size3D>(Chart3DControl.AspectRatioProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.AspectRatioProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "AspectRatio"), Category("Presentation")]
        public MarkupExtension AspectRatio_Source {
            get { return GetSource_(Chart3DControl.AspectRatioProperty); }
            set { SetSource(Chart3DControl.AspectRatioProperty, value); }
        }
        /// <summary>
        /// ContentTransform takes any Transform3D subclass. The setter passes the instance through
        /// unchanged, with no type narrowing in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "ContentTransform"), Category("Presentation")]
        public Transform3D ContentTransform {
            get { return GetValue<Transform3D>(Chart3DControl.ContentTransformProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.ContentTransformProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "ContentTransform"), Category("Presentation")]
        public MarkupExtension ContentTransform_Source {
            get { return GetSource_(Chart3DControl.ContentTransformProperty); }
            set { SetSource(Chart3DControl.ContentTransformProperty, value); }
        }
        /// <summary>
        /// This pair, like the CrosshairPopupBackground, CrosshairSeriesLabelForeground and
        /// CrosshairSeriesLabelTemplate pairs, carries Browsable(false) and EditorBrowsable(Never)
        /// and no Category. That hides them from property grids and from IntelliSense, yet they
        /// still compile and work when named in code or XAML.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairBorderBrush"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Brush CrosshairBorderBrush {
            get { return GetValue<Brush>(Chart3DControl.CrosshairBorderBrushProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.CrosshairBorderBrushProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairBorderBrush"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension CrosshairBorderBrush_Source {
            get { return GetSource_(Chart3DControl.CrosshairBorderBrushProperty); }
            set { SetSource(Chart3DControl.CrosshairBorderBrushProperty, value); }
        }
        /// <summary>
        /// Unlike the four hidden crosshair pairs around it, this pair stays visible and is grouped
        /// under Crosshair. Its value is a single Crosshair3DOptions object, not a set of separate
        /// settings.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairOptions"), Category("Crosshair")]
        public Crosshair3DOptions CrosshairOptions {
            get { return GetValue<Crosshair3DOptions>(Chart3DControl.CrosshairOptionsProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.CrosshairOptionsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairOptions"), Category("Crosshair")]
        public MarkupExtension CrosshairOptions_Source {
            get { return GetSource_(Chart3DControl.CrosshairOptionsProperty); }
            set { SetSource(Chart3DControl.CrosshairOptionsProperty, value); }
        }
        /// <summary>
        /// This is a hidden crosshair member like CrosshairBorderBrush. It uses the same Brush type
        /// and the same GetValue&lt;Brush&gt; path, so only the identifier tells the two apart.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairPopupBackground"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Brush CrosshairPopupBackground {
            get { return GetValue<Brush>(Chart3DControl.CrosshairPopupBackgroundProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.CrosshairPopupBackgroundProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairPopupBackground"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension CrosshairPopupBackground_Source {
            get { return GetSource_(Chart3DControl.CrosshairPopupBackgroundProperty); }
            set { SetSource(Chart3DControl.CrosshairPopupBackgroundProperty, value); }
        }
        /// <summary>
        /// This hidden member also takes a Brush. Swapping the identifier between this pair and a
        /// neighbouring brush pair would still compile, because the types match, so check the field
        /// names when editing.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairSeriesLabelForeground"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Brush CrosshairSeriesLabelForeground {
            get { return GetValue<Brush>(Chart3DControl.CrosshairSeriesLabelForegroundProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.CrosshairSeriesLabelForegroundProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairSeriesLabelForeground"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension CrosshairSeriesLabelForeground_Source {
            get { return GetSource_(Chart3DControl.CrosshairSeriesLabelForegroundProperty); }
            set { SetSource(Chart3DControl.CrosshairSeriesLabelForegroundProperty, value); }
        }
        /// <summary>
        /// This is the last of the four hidden crosshair pairs and the only one typed as
        /// DataTemplate. The _Source twin below lets the template come from a resource reference
        /// instead of an inline template.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairSeriesLabelTemplate"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public DataTemplate CrosshairSeriesLabelTemplate {
            get { return GetValue<DataTemplate>(Chart3DControl.CrosshairSeriesLabelTemplateProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.CrosshairSeriesLabelTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairSeriesLabelTemplate"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension CrosshairSeriesLabelTemplate_Source {
            get { return GetSource_(Chart3DControl.CrosshairSeriesLabelTemplateProperty); }
            set { SetSource(Chart3DControl.CrosshairSeriesLabelTemplateProperty, value); }
        }
        /// <summary>
        /// DomainBrush is the only visible member in the Brushes category. Its getter and setter
        /// follow the same Brush path as the hidden crosshair brushes.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "DomainBrush"), Category("Brushes")]
        public Brush DomainBrush {
            get { return GetValue<Brush>(Chart3DControl.DomainBrushProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.DomainBrushProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "DomainBrush"), Category("Brushes")]
        public MarkupExtension DomainBrush_Source {
            get { return GetSource_(Chart3DControl.DomainBrushProperty); }
            set { SetSource(Chart3DControl.DomainBrushProperty, value); }
        }
        /// <summary>
        /// This is the first of three bool pairs in Navigation. For bool and other value types,
        /// GetValue&lt;bool&gt; must always yield a bool even when the style never set the
        /// property, so whatever default the inherited helper produces is returned as a plain false
        /// or true, not as null.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "EnableRuntimeRotation"), Category("Navigation")]
        public bool EnableRuntimeRotation {
            get { return GetValue<bool>(Chart3DControl.EnableRuntimeRotationProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.EnableRuntimeRotationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "EnableRuntimeRotation"), Category("Navigation")]
        public MarkupExtension EnableRuntimeRotation_Source {
            get { return GetSource_(Chart3DControl.EnableRuntimeRotationProperty); }
            set { SetSource(Chart3DControl.EnableRuntimeRotationProperty, value); }
        }
        /// <summary>
        /// Same shape as EnableRuntimeRotation. Each of the three Navigation flags is stored under
        /// its own identifier, so setting one leaves the other two untouched in the style.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "EnableRuntimeScrolling"), Category("Navigation")]
        public bool EnableRuntimeScrolling {
            get { return GetValue<bool>(Chart3DControl.EnableRuntimeScrollingProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.EnableRuntimeScrollingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "EnableRuntimeScrolling"), Category("Navigation")]
        public MarkupExtension EnableRuntimeScrolling_Source {
            get { return GetSource_(Chart3DControl.EnableRuntimeScrollingProperty); }
            set { SetSource(Chart3DControl.EnableRuntimeScrollingProperty, value); }
        }
        /// <summary>
        /// This is the third Navigation flag. It sits beside ZoomPercent in the same category, but
        /// neither accessor in this class links the two.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "EnableRuntimeZooming"), Category("Navigation")]
        public bool EnableRuntimeZooming {
            get { return GetValue<bool>(Chart3DControl.EnableRuntimeZoomingProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.EnableRuntimeZoomingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "EnableRuntimeZooming"), Category("Navigation")]
        public MarkupExtension EnableRuntimeZooming_Source {
            get { return GetSource_(Chart3DControl.EnableRuntimeZoomingProperty); }
            set { SetSource(Chart3DControl.EnableRuntimeZoomingProperty, value); }
        }
        /// <summary>
        /// The setter forwards the double with no range check or clamping, so a value such as 150
        /// or -20 reaches the style as written. Any limit applies only where Chart3DControl
        /// declares the property, if anywhere.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "HorizontalScrollPercent"), Category("Navigation")]
        public double HorizontalScrollPercent {
            get { return GetValue<double>(Chart3DControl.HorizontalScrollPercentProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.HorizontalScrollPercentProperty, value); }
        }
        /// <summary>
        /// The source twin lets the scroll percent follow a binding. The typed and source members
        /// share HorizontalScrollPercentProperty as their key.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "HorizontalScrollPercent"), Category("Navigation")]
        public MarkupExtension HorizontalScrollPercent_Source {
            get { return GetSource_(Chart3DControl.HorizontalScrollPercentProperty); }
            set { SetSource(Chart3DControl.HorizontalScrollPercentProperty, value); }
        }
        /// <summary>
        /// LightingCollection is passed as a whole object. Replacing it through the setter swaps
        /// the entire collection entry rather than adding to one already stored.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "LightingCollection"), Category("Presentation")]
        public LightingCollection LightingCollection {
            get { return GetValue<LightingCollection>(Chart3DControl.LightingCollectionProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.LightingCollectionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "LightingCollection"), Category("Presentation")]
        public MarkupExtension LightingCollection_Source {
            get { return GetSource_(Chart3DControl.LightingCollectionProperty); }
            set { SetSource(Chart3DControl.LightingCollectionProperty, value); }
        }
        /// <summary>
        /// The value is a plain double forwarded unchanged. No unit conversion or validation
        /// happens in this class, so the meaning of the number rests entirely with Chart3DControl.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "PerspectiveAngle"), Category("Presentation")]
        public double PerspectiveAngle {
            get { return GetValue<double>(Chart3DControl.PerspectiveAngleProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.PerspectiveAngleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "PerspectiveAngle"), Category("Presentation")]
        public MarkupExtension PerspectiveAngle_Source {
            get { return GetSource_(Chart3DControl.PerspectiveAngleProperty); }
            set { SetSource(Chart3DControl.PerspectiveAngleProperty, value); }
        }
        /// <summary>
        /// This double is grouped with the other Presentation members and stored under
        /// PlaneDepthFixedProperty without any transformation.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "PlaneDepthFixed"), Category("Presentation")]
        public double PlaneDepthFixed {
            get { return GetValue<double>(Chart3DControl.PlaneDepthFixedProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.PlaneDepthFixedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "PlaneDepthFixed"), Category("Presentation")]
        public MarkupExtension PlaneDepthFixed_Source {
            get { return GetSource_(Chart3DControl.PlaneDepthFixedProperty); }
            set { SetSource(Chart3DControl.PlaneDepthFixedProperty, value); }
        }
        /// <summary>
        /// This is the second Data member after AggregateFunction. It accepts any
        /// Series3DSourceBase subclass, and the getter returns it typed as that base class, so
        /// callers cast if they need a concrete source type.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "SeriesSource"), Category("Data")]
        public Series3DSourceBase SeriesSource {
            get { return GetValue<Series3DSourceBase>(Chart3DControl.SeriesSourceProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.SeriesSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "SeriesSource"), Category("Data")]
        public MarkupExtension SeriesSource_Source {
            get { return GetSource_(Chart3DControl.SeriesSourceProperty); }
            set { SetSource(Chart3DControl.SeriesSourceProperty, value); }
        }
        /// <summary>
        /// This begins three bool pairs, ShowXOYPlane, ShowXOZPlane and ShowYOZPlane. Each is
        /// stored independently, so any combination of true and false can be styled.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "ShowXOYPlane"), Category("Presentation")]
        public bool ShowXOYPlane {
            get { return GetValue<bool>(Chart3DControl.ShowXOYPlaneProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.ShowXOYPlaneProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "ShowXOYPlane"), Category("Presentation")]
        public MarkupExtension ShowXOYPlane_Source {
            get { return GetSource_(Chart3DControl.ShowXOYPlaneProperty); }
            set { SetSource(Chart3DControl.ShowXOYPlaneProperty, value); }
        }
        /// <summary>
        /// This is the second of the three plane flags and follows the same bool accessor shape as
        /// ShowXOYPlane.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "ShowXOZPlane"), Category("Presentation")]
        public bool ShowXOZPlane {
            get { return GetValue<bool>(Chart3DControl.ShowXOZPlaneProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.ShowXOZPlaneProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "ShowXOZPlane"), Category("Presentation")]
        public MarkupExtension ShowXOZPlane_Source {
            get { return GetSource_(Chart3DControl.ShowXOZPlaneProperty); }
            set { SetSource(Chart3DControl.ShowXOZPlaneProperty, value); }
        }
        /// <summary>
        /// This is the last plane flag. Its identifier ShowYOZPlaneProperty has to match the name
        /// string in its attribute, like the other two.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "ShowYOZPlane"), Category("Presentation")]
        public bool ShowYOZPlane {
            get { return GetValue<bool>(Chart3DControl.ShowYOZPlaneProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.ShowYOZPlaneProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "ShowYOZPlane"), Category("Presentation")]
        public MarkupExtension ShowYOZPlane_Source {
            get { return GetSource_(Chart3DControl.ShowYOZPlaneProperty); }
            set { SetSource(Chart3DControl.ShowYOZPlaneProperty, value); }
        }
        /// <summary>
        /// This is the vertical counterpart of HorizontalScrollPercent, forwarded with the same
        /// absence of range checks.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "VerticalScrollPercent"), Category("Navigation")]
        public double VerticalScrollPercent {
            get { return GetValue<double>(Chart3DControl.VerticalScrollPercentProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.VerticalScrollPercentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "VerticalScrollPercent"), Category("Navigation")]
        public MarkupExtension VerticalScrollPercent_Source {
            get { return GetSource_(Chart3DControl.VerticalScrollPercentProperty); }
            set { SetSource(Chart3DControl.VerticalScrollPercentProperty, value); }
        }
        /// <summary>
        /// This is the first of three axis pairs in Elements. Each uses its own axis class,
        /// XAxis3D, YAxis3D and ZAxis3D, so assigning an axis object to the wrong property fails at
        /// compile time rather than at run time.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "XAxis"), Category("Elements")]
        public XAxis3D XAxis {
            get { return GetValue<XAxis3D>(Chart3DControl.XAxisProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.XAxisProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "XAxis"), Category("Elements")]
        public MarkupExtension XAxis_Source {
            get { return GetSource_(Chart3DControl.XAxisProperty); }
            set { SetSource(Chart3DControl.XAxisProperty, value); }
        }
        /// <summary>
        /// This axis member is typed as YAxis3D and read with GetValue&lt;YAxis3D&gt;, the same
        /// pattern as XAxis.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "YAxis"), Category("Elements")]
        public YAxis3D YAxis {
            get { return GetValue<YAxis3D>(Chart3DControl.YAxisProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.YAxisProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "YAxis"), Category("Elements")]
        public MarkupExtension YAxis_Source {
            get { return GetSource_(Chart3DControl.YAxisProperty); }
            set { SetSource(Chart3DControl.YAxisProperty, value); }
        }
        /// <summary>
        /// This is the third axis pair. The generic argument ZAxis3D must match the property type,
        /// or the typed getter would request the stored value as the wrong type.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "ZAxis"), Category("Elements")]
        public ZAxis3D ZAxis {
            get { return GetValue<ZAxis3D>(Chart3DControl.ZAxisProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.ZAxisProperty, value); }
        }
        [DXTypedStyleDescription(typeof(Chart3DControl), "ZAxis"), Category("Elements")]
        public MarkupExtension ZAxis_Source {
            get { return GetSource_(Chart3DControl.ZAxisProperty); }
            set { SetSource(Chart3DControl.ZAxisProperty, value); }
        }
        /// <summary>
        /// ZoomPercent is the last Navigation double. Like the scroll percents, it passes through
        /// the setter unvalidated.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "ZoomPercent"), Category("Navigation")]
        public double ZoomPercent {
            get { return GetValue<double>(Chart3DControl.ZoomPercentProperty, typeof(Chart3DControl)); }
            set { SetValue(Chart3DControl.ZoomPercentProperty, value); }
        }
        /// <summary>
        /// This is the final source twin. Like every _Source member, it reads through GetSource_
        /// and writes through SetSource, keyed by the same identifier as its typed partner above.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "ZoomPercent"), Category("Navigation")]
        public MarkupExtension ZoomPercent_Source {
            get { return GetSource_(Chart3DControl.ZoomPercentProperty); }
            set { SetSource(Chart3DControl.ZoomPercentProperty, value); }
        }
    }
}
