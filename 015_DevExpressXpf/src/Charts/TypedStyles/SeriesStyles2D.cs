/*
 * Strongly typed style and trigger wrappers for 2D chart series. Each Style class overrides
 * GetTargetType to name one series type, and exposes that type's dependency properties as typed
 * CLR properties whose accessors forward to the inherited GetValue and SetValue, keyed by the
 * series' static property field. Every value property on a Style class has a twin with a _Source
 * suffix that sends the same dependency property through GetSource_ and SetSource, so it can take
 * a MarkupExtension instead of a plain value. TriggerExtension classes mirror the value properties
 * of their Style counterparts, without _Source twins. Both class chains follow the series
 * hierarchy.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;
#region Generated Code
namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Style for SplineAreaFullStackedSeries2D. It inherits every property of
    /// AreaFullStackedSeries2DStyle and adds only LineTension, so a style written with this class
    /// can set both the full-stacked area settings and the spline curvature.
    /// </summary>
    public class SplineAreaFullStackedSeries2DStyle : AreaFullStackedSeries2DStyle {
        /// <summary>
        /// Replaces the base class's target type with the spline variant. The inherited properties
        /// keep pointing at their own series' dependency-property fields; only the type returned
        /// here changes when moving down the chain.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(SplineAreaFullStackedSeries2D);
        }
        /// <summary>
        /// The Description attribute names the series type and property that this wrapper stands
        /// for, and Category groups it with the other Appearance members wherever a property grid
        /// reads that attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(SplineAreaFullStackedSeries2D), "LineTension")]
        [Category("Appearance")]
        public double LineTension {
            // The read goes through the shared base-class GetValue, passing both the
            // dependency-property key and the series type that owns it. The generic argument
            // double matches the declared type of this wrapper.
            get { return this.GetValue<double>(SplineAreaFullStackedSeries2D.LineTensionProperty, typeof(SplineAreaFullStackedSeries2D)); }
            // The write hands the value straight to the base SetValue under the same key used by
            // the getter. No range check or coercion is done here, so a value such as 0.5 or -3
            // reaches SetValue unchanged.
            set { this.SetValue(SplineAreaFullStackedSeries2D.LineTensionProperty, value); }
        }
        /// <summary>
        /// Same description and category as LineTension, because both members address one
        /// dependency property. Only the accepted kind of value differs.
        /// </summary>
        [DXTypedStyleDescription(typeof(SplineAreaFullStackedSeries2D), "LineTension")]
        [Category("Appearance")]
        public MarkupExtension LineTension_Source {
            // Reads back whatever markup extension was stored for LineTensionProperty. A plain
            // double set through LineTension is reached through the other accessor, not this one.
            get { return this.GetSource_(SplineAreaFullStackedSeries2D.LineTensionProperty); }
            // Stores a MarkupExtension for LineTensionProperty, for example a WPF Binding or
            // StaticResource, both of which derive from MarkupExtension. This lets XAML attach a
            // binding where the plain double property would need a literal.
            set { this.SetSource(SplineAreaFullStackedSeries2D.LineTensionProperty, value); }
        }
    }
    /// <summary>
    /// Trigger-side counterpart of the style above. It extends the full-stacked area trigger
    /// extension with the same LineTension accessor and offers no _Source form.
    /// </summary>
    public class SplineAreaFullStackedSeries2DTriggerExtension : AreaFullStackedSeries2DTriggerExtension {
        [DXTypedStyleDescription(typeof(SplineAreaFullStackedSeries2D), "LineTension")]
        [Category("Appearance")]
        public double LineTension {
            get { return this.GetValue<double>(SplineAreaFullStackedSeries2D.LineTensionProperty, typeof(SplineAreaFullStackedSeries2D)); }
            set { this.SetValue(SplineAreaFullStackedSeries2D.LineTensionProperty, value); }
        }
    }
    /// <summary>
    /// Style for SplineAreaStackedSeries2D. It has the same shape as the full-stacked spline style,
    /// but it derives from AreaStackedSeries2DStyle and keys LineTension on
    /// SplineAreaStackedSeries2D's own property field.
    /// </summary>
    public class SplineAreaStackedSeries2DStyle : AreaStackedSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(SplineAreaStackedSeries2D);
        }
        /// <summary>
        /// Uses SplineAreaStackedSeries2D.LineTensionProperty, a field separate from the one used
        /// by the full-stacked class. Copying an accessor between these classes therefore needs the
        /// owner type changed in all three places: the attribute, the key and the typeof argument.
        /// </summary>
        [DXTypedStyleDescription(typeof(SplineAreaStackedSeries2D), "LineTension")]
        [Category("Appearance")]
        public double LineTension {
            get { return this.GetValue<double>(SplineAreaStackedSeries2D.LineTensionProperty, typeof(SplineAreaStackedSeries2D)); }
            set { this.SetValue(SplineAreaStackedSeries2D.LineTensionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SplineAreaStackedSeries2D), "LineTension")]
        [Category("Appearance")]
        public MarkupExtension LineTension_Source {
            get { return this.GetSource_(SplineAreaStackedSeries2D.LineTensionProperty); }
            set { this.SetSource(SplineAreaStackedSeries2D.LineTensionProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart for the stacked spline series, built on
    /// AreaStackedSeries2DTriggerExtension.
    /// </summary>
    public class SplineAreaStackedSeries2DTriggerExtension : AreaStackedSeries2DTriggerExtension {
        [DXTypedStyleDescription(typeof(SplineAreaStackedSeries2D), "LineTension")]
        [Category("Appearance")]
        public double LineTension {
            get { return this.GetValue<double>(SplineAreaStackedSeries2D.LineTensionProperty, typeof(SplineAreaStackedSeries2D)); }
            set { this.SetValue(SplineAreaStackedSeries2D.LineTensionProperty, value); }
        }
    }
    /// <summary>
    /// Style for plain AreaSeries2D, based on MarkerSeries2DStyle. It adds border, marker,
    /// animation and transparency settings. SplineAreaSeries2DStyle inherits all of them.
    /// </summary>
    public class AreaSeries2DStyle : MarkerSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(AreaSeries2D);
        }
        /// <summary>
        /// Border is typed as SeriesBorder, so any object assigned here must be a SeriesBorder or a
        /// subclass of it.
        /// </summary>
        [DXTypedStyleDescription(typeof(AreaSeries2D), "Border")]
        [Category("Presentation")]
        public SeriesBorder Border {
            get { return this.GetValue<SeriesBorder>(AreaSeries2D.BorderProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.BorderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "Border")]
        [Category("Presentation")]
        public MarkupExtension Border_Source {
            get { return this.GetSource_(AreaSeries2D.BorderProperty); }
            set { this.SetSource(AreaSeries2D.BorderProperty, value); }
        }
        /// <summary>
        /// The marker shape model for area points, typed as Marker2DModel. CircularSeries2DStyle
        /// declares its own MarkerModel keyed on a different series field.
        /// </summary>
        [DXTypedStyleDescription(typeof(AreaSeries2D), "MarkerModel")]
        [Category("Presentation")]
        public Marker2DModel MarkerModel {
            get { return this.GetValue<Marker2DModel>(AreaSeries2D.MarkerModelProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.MarkerModelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "MarkerModel")]
        [Category("Presentation")]
        public MarkupExtension MarkerModel_Source {
            get { return this.GetSource_(AreaSeries2D.MarkerModelProperty); }
            set { this.SetSource(AreaSeries2D.MarkerModelProperty, value); }
        }
        /// <summary>
        /// MarkerSize is an int, so the value is whole units only. A fractional size cannot be
        /// expressed through this accessor.
        /// </summary>
        [DXTypedStyleDescription(typeof(AreaSeries2D), "MarkerSize")]
        [Category("Presentation")]
        public int MarkerSize {
            get { return this.GetValue<int>(AreaSeries2D.MarkerSizeProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.MarkerSizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "MarkerSize")]
        [Category("Presentation")]
        public MarkupExtension MarkerSize_Source {
            get { return this.GetSource_(AreaSeries2D.MarkerSizeProperty); }
            set { this.SetSource(AreaSeries2D.MarkerSizeProperty, value); }
        }
        /// <summary>
        /// Grouped under Behavior rather than Presentation. CircularAreaSeries2DStyle places its
        /// own MarkerVisible under Presentation, so the grids for the two series show it in
        /// different groups.
        /// </summary>
        [DXTypedStyleDescription(typeof(AreaSeries2D), "MarkerVisible")]
        [Category("Behavior")]
        public bool MarkerVisible {
            get { return this.GetValue<bool>(AreaSeries2D.MarkerVisibleProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.MarkerVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "MarkerVisible")]
        [Category("Behavior")]
        public MarkupExtension MarkerVisible_Source {
            get { return this.GetSource_(AreaSeries2D.MarkerVisibleProperty); }
            set { this.SetSource(AreaSeries2D.MarkerVisibleProperty, value); }
        }
        /// <summary>
        /// Per-point animation, typed to Marker2DAnimationBase. The circular series family uses
        /// CircularMarkerAnimationBase for this role.
        /// </summary>
        [DXTypedStyleDescription(typeof(AreaSeries2D), "PointAnimation")]
        [Category("Animation")]
        public Marker2DAnimationBase PointAnimation {
            get { return this.GetValue<Marker2DAnimationBase>(AreaSeries2D.PointAnimationProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.PointAnimationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "PointAnimation")]
        [Category("Animation")]
        public MarkupExtension PointAnimation_Source {
            get { return this.GetSource_(AreaSeries2D.PointAnimationProperty); }
            set { this.SetSource(AreaSeries2D.PointAnimationProperty, value); }
        }
        /// <summary>
        /// Whole-series animation, typed to Area2DAnimationBase. The circular area style types its
        /// SeriesAnimation as CircularAreaAnimationBase instead, so animation objects are not
        /// interchangeable between the two families through these accessors.
        /// </summary>
        [DXTypedStyleDescription(typeof(AreaSeries2D), "SeriesAnimation")]
        [Category("Animation")]
        public Area2DAnimationBase SeriesAnimation {
            get { return this.GetValue<Area2DAnimationBase>(AreaSeries2D.SeriesAnimationProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.SeriesAnimationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "SeriesAnimation")]
        [Category("Animation")]
        public MarkupExtension SeriesAnimation_Source {
            get { return this.GetSource_(AreaSeries2D.SeriesAnimationProperty); }
            set { this.SetSource(AreaSeries2D.SeriesAnimationProperty, value); }
        }
        /// <summary>
        /// Transparency is passed as a double with no bounds applied here. Any limit on its range
        /// is left to the series' dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(AreaSeries2D), "Transparency")]
        [Category("Presentation")]
        public double Transparency {
            get { return this.GetValue<double>(AreaSeries2D.TransparencyProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.TransparencyProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "Transparency")]
        [Category("Presentation")]
        public MarkupExtension Transparency_Source {
            get { return this.GetSource_(AreaSeries2D.TransparencyProperty); }
            set { this.SetSource(AreaSeries2D.TransparencyProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart of AreaSeries2DStyle, extending MarkerSeries2DTriggerExtension. It
    /// carries the same seven value properties plus ActualBorder, which has no Style-side
    /// equivalent.
    /// </summary>
    public class AreaSeries2DTriggerExtension : MarkerSeries2DTriggerExtension {
        [DXTypedStyleDescription(typeof(AreaSeries2D), "Border")]
        [Category("Presentation")]
        public SeriesBorder Border {
            get { return this.GetValue<SeriesBorder>(AreaSeries2D.BorderProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.BorderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "MarkerModel")]
        [Category("Presentation")]
        public Marker2DModel MarkerModel {
            get { return this.GetValue<Marker2DModel>(AreaSeries2D.MarkerModelProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.MarkerModelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "MarkerSize")]
        [Category("Presentation")]
        public int MarkerSize {
            get { return this.GetValue<int>(AreaSeries2D.MarkerSizeProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.MarkerSizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "MarkerVisible")]
        [Category("Behavior")]
        public bool MarkerVisible {
            get { return this.GetValue<bool>(AreaSeries2D.MarkerVisibleProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.MarkerVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "PointAnimation")]
        [Category("Animation")]
        public Marker2DAnimationBase PointAnimation {
            get { return this.GetValue<Marker2DAnimationBase>(AreaSeries2D.PointAnimationProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.PointAnimationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "SeriesAnimation")]
        [Category("Animation")]
        public Area2DAnimationBase SeriesAnimation {
            get { return this.GetValue<Area2DAnimationBase>(AreaSeries2D.SeriesAnimationProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.SeriesAnimationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AreaSeries2D), "Transparency")]
        [Category("Presentation")]
        public double Transparency {
            get { return this.GetValue<double>(AreaSeries2D.TransparencyProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.TransparencyProperty, value); }
        }
        /// <summary>
        /// ActualBorder is reached through AreaSeries2D.ActualBorderProperty, a key separate from
        /// BorderProperty. It appears only on the trigger extension.
        /// </summary>
        [DXTypedStyleDescription(typeof(AreaSeries2D), "ActualBorder")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public SeriesBorder ActualBorder {
            get { return this.GetValue<SeriesBorder>(AreaSeries2D.ActualBorderProperty, typeof(AreaSeries2D)); }
            set { this.SetValue(AreaSeries2D.ActualBorderProperty, value); }
        }
    }
    /// <summary>
    /// Style for SplineAreaSeries2D. It adds LineTension on top of the full AreaSeries2DStyle set,
    /// so border, marker, animation and transparency settings are available as well.
    /// </summary>
    public class SplineAreaSeries2DStyle : AreaSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(SplineAreaSeries2D);
        }
        [DXTypedStyleDescription(typeof(SplineAreaSeries2D), "LineTension")]
        [Category("Appearance")]
        public double LineTension {
            // Keyed on SplineAreaSeries2D.LineTensionProperty, the third distinct LineTension
            // field in this document after the stacked and full-stacked ones.
            get { return this.GetValue<double>(SplineAreaSeries2D.LineTensionProperty, typeof(SplineAreaSeries2D)); }
            set { this.SetValue(SplineAreaSeries2D.LineTensionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SplineAreaSeries2D), "LineTension")]
        [Category("Appearance")]
        public MarkupExtension LineTension_Source {
            get { return this.GetSource_(SplineAreaSeries2D.LineTensionProperty); }
            set { this.SetSource(SplineAreaSeries2D.LineTensionProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart for the spline area series. It inherits ActualBorder and the other area
    /// trigger members from AreaSeries2DTriggerExtension.
    /// </summary>
    public class SplineAreaSeries2DTriggerExtension : AreaSeries2DTriggerExtension {
        [DXTypedStyleDescription(typeof(SplineAreaSeries2D), "LineTension")]
        [Category("Appearance")]
        public double LineTension {
            get { return this.GetValue<double>(SplineAreaSeries2D.LineTensionProperty, typeof(SplineAreaSeries2D)); }
            set { this.SetValue(SplineAreaSeries2D.LineTensionProperty, value); }
        }
    }
    /// <summary>
    /// Root of the circular chain, derived from XYSeriesStyle. It targets CircularSeriesBase2D and
    /// contributes only PointAnimation. CircularSeries2DStyle and CircularAreaSeries2DStyle build
    /// on it in that order.
    /// </summary>
    public class CircularSeriesBase2DStyle : XYSeriesStyle {
        protected override Type GetTargetType() {
            return typeof(CircularSeriesBase2D);
        }
        /// <summary>
        /// The circular family's point animation, typed to CircularMarkerAnimationBase.
        /// Marker2DAnimationBase, used by AreaSeries2D, is not accepted through this accessor.
        /// </summary>
        [DXTypedStyleDescription(typeof(CircularSeriesBase2D), "PointAnimation")]
        [Category("Animation")]
        public CircularMarkerAnimationBase PointAnimation {
            get { return this.GetValue<CircularMarkerAnimationBase>(CircularSeriesBase2D.PointAnimationProperty, typeof(CircularSeriesBase2D)); }
            set { this.SetValue(CircularSeriesBase2D.PointAnimationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularSeriesBase2D), "PointAnimation")]
        [Category("Animation")]
        public MarkupExtension PointAnimation_Source {
            get { return this.GetSource_(CircularSeriesBase2D.PointAnimationProperty); }
            set { this.SetSource(CircularSeriesBase2D.PointAnimationProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart of the circular base style, derived from XYSeriesTriggerExtension, with
    /// only the PointAnimation value property.
    /// </summary>
    public class CircularSeriesBase2DTriggerExtension : XYSeriesTriggerExtension {
        [DXTypedStyleDescription(typeof(CircularSeriesBase2D), "PointAnimation")]
        [Category("Animation")]
        public CircularMarkerAnimationBase PointAnimation {
            get { return this.GetValue<CircularMarkerAnimationBase>(CircularSeriesBase2D.PointAnimationProperty, typeof(CircularSeriesBase2D)); }
            set { this.SetValue(CircularSeriesBase2D.PointAnimationProperty, value); }
        }
    }
    /// <summary>
    /// Style for CircularSeries2D. It adds marker model, marker size and angle to the inherited
    /// point animation.
    /// </summary>
    public class CircularSeries2DStyle : CircularSeriesBase2DStyle {
        protected override Type GetTargetType() {
            return typeof(CircularSeries2D);
        }
        /// <summary>
        /// Keyed on CircularSeries2D.MarkerModelProperty. The typed value is Marker2DModel, the
        /// same class the area style uses, although the property field differs.
        /// </summary>
        [DXTypedStyleDescription(typeof(CircularSeries2D), "MarkerModel")]
        [Category("Presentation")]
        public Marker2DModel MarkerModel {
            get { return this.GetValue<Marker2DModel>(CircularSeries2D.MarkerModelProperty, typeof(CircularSeries2D)); }
            set { this.SetValue(CircularSeries2D.MarkerModelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularSeries2D), "MarkerModel")]
        [Category("Presentation")]
        public MarkupExtension MarkerModel_Source {
            get { return this.GetSource_(CircularSeries2D.MarkerModelProperty); }
            set { this.SetSource(CircularSeries2D.MarkerModelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularSeries2D), "MarkerSize")]
        [Category("Presentation")]
        public int MarkerSize {
            get { return this.GetValue<int>(CircularSeries2D.MarkerSizeProperty, typeof(CircularSeries2D)); }
            set { this.SetValue(CircularSeries2D.MarkerSizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularSeries2D), "MarkerSize")]
        [Category("Presentation")]
        public MarkupExtension MarkerSize_Source {
            get { return this.GetSource_(CircularSeries2D.MarkerSizeProperty); }
            set { this.SetSource(CircularSeries2D.MarkerSizeProperty, value); }
        }
        /// <summary>
        /// Angle sits in the Layout category and is a double. No unit or range is enforced by this
        /// wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(CircularSeries2D), "Angle")]
        [Category("Layout")]
        public double Angle {
            get { return this.GetValue<double>(CircularSeries2D.AngleProperty, typeof(CircularSeries2D)); }
            set { this.SetValue(CircularSeries2D.AngleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularSeries2D), "Angle")]
        [Category("Layout")]
        public MarkupExtension Angle_Source {
            get { return this.GetSource_(CircularSeries2D.AngleProperty); }
            set { this.SetSource(CircularSeries2D.AngleProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart of CircularSeries2DStyle. It holds marker model, marker size and angle,
    /// and inherits PointAnimation from the circular base trigger extension.
    /// </summary>
    public class CircularSeries2DTriggerExtension : CircularSeriesBase2DTriggerExtension {
        [DXTypedStyleDescription(typeof(CircularSeries2D), "MarkerModel")]
        [Category("Presentation")]
        public Marker2DModel MarkerModel {
            get { return this.GetValue<Marker2DModel>(CircularSeries2D.MarkerModelProperty, typeof(CircularSeries2D)); }
            set { this.SetValue(CircularSeries2D.MarkerModelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularSeries2D), "MarkerSize")]
        [Category("Presentation")]
        public int MarkerSize {
            get { return this.GetValue<int>(CircularSeries2D.MarkerSizeProperty, typeof(CircularSeries2D)); }
            set { this.SetValue(CircularSeries2D.MarkerSizeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularSeries2D), "Angle")]
        [Category("Layout")]
        public double Angle {
            get { return this.GetValue<double>(CircularSeries2D.AngleProperty, typeof(CircularSeries2D)); }
            set { this.SetValue(CircularSeries2D.AngleProperty, value); }
        }
    }
    /// <summary>
    /// Style for CircularAreaSeries2D, the deepest class in the circular chain. It adds border,
    /// marker visibility, series animation and transparency, alongside the inherited marker, angle
    /// and point-animation settings.
    /// </summary>
    public class CircularAreaSeries2DStyle : CircularSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(CircularAreaSeries2D);
        }
        /// <summary>
        /// A SeriesBorder keyed on CircularAreaSeries2D's own BorderProperty rather than the
        /// AreaSeries2D field, even though both classes expose a property named Border.
        /// </summary>
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "Border")]
        [Category("Presentation")]
        public SeriesBorder Border {
            get { return this.GetValue<SeriesBorder>(CircularAreaSeries2D.BorderProperty, typeof(CircularAreaSeries2D)); }
            set { this.SetValue(CircularAreaSeries2D.BorderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "Border")]
        [Category("Presentation")]
        public MarkupExtension Border_Source {
            get { return this.GetSource_(CircularAreaSeries2D.BorderProperty); }
            set { this.SetSource(CircularAreaSeries2D.BorderProperty, value); }
        }
        /// <summary>
        /// Marker visibility for circular areas. Unlike AreaSeries2DStyle.MarkerVisible, it is
        /// categorised as Presentation.
        /// </summary>
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "MarkerVisible")]
        [Category("Presentation")]
        public bool MarkerVisible {
            get { return this.GetValue<bool>(CircularAreaSeries2D.MarkerVisibleProperty, typeof(CircularAreaSeries2D)); }
            set { this.SetValue(CircularAreaSeries2D.MarkerVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "MarkerVisible")]
        [Category("Presentation")]
        public MarkupExtension MarkerVisible_Source {
            get { return this.GetSource_(CircularAreaSeries2D.MarkerVisibleProperty); }
            set { this.SetSource(CircularAreaSeries2D.MarkerVisibleProperty, value); }
        }
        /// <summary>
        /// Area-level animation typed to CircularAreaAnimationBase. A value typed only as
        /// Area2DAnimationBase cannot be assigned here.
        /// </summary>
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "SeriesAnimation")]
        [Category("Animation")]
        public CircularAreaAnimationBase SeriesAnimation {
            get { return this.GetValue<CircularAreaAnimationBase>(CircularAreaSeries2D.SeriesAnimationProperty, typeof(CircularAreaSeries2D)); }
            set { this.SetValue(CircularAreaSeries2D.SeriesAnimationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "SeriesAnimation")]
        [Category("Animation")]
        public MarkupExtension SeriesAnimation_Source {
            get { return this.GetSource_(CircularAreaSeries2D.SeriesAnimationProperty); }
            set { this.SetSource(CircularAreaSeries2D.SeriesAnimationProperty, value); }
        }
        /// <summary>
        /// Transparency for the circular area fill, a double keyed on
        /// CircularAreaSeries2D.TransparencyProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "Transparency")]
        [Category("Presentation")]
        public double Transparency {
            get { return this.GetValue<double>(CircularAreaSeries2D.TransparencyProperty, typeof(CircularAreaSeries2D)); }
            set { this.SetValue(CircularAreaSeries2D.TransparencyProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "Transparency")]
        [Category("Presentation")]
        public MarkupExtension Transparency_Source {
            get { return this.GetSource_(CircularAreaSeries2D.TransparencyProperty); }
            set { this.SetSource(CircularAreaSeries2D.TransparencyProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart of CircularAreaSeries2DStyle. Its four value properties sit on top of
    /// the circular trigger chain, and it also exposes ActualBorder.
    /// </summary>
    public class CircularAreaSeries2DTriggerExtension : CircularSeries2DTriggerExtension {
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "Border")]
        [Category("Presentation")]
        public SeriesBorder Border {
            get { return this.GetValue<SeriesBorder>(CircularAreaSeries2D.BorderProperty, typeof(CircularAreaSeries2D)); }
            set { this.SetValue(CircularAreaSeries2D.BorderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "MarkerVisible")]
        [Category("Presentation")]
        public bool MarkerVisible {
            get { return this.GetValue<bool>(CircularAreaSeries2D.MarkerVisibleProperty, typeof(CircularAreaSeries2D)); }
            set { this.SetValue(CircularAreaSeries2D.MarkerVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "SeriesAnimation")]
        [Category("Animation")]
        public CircularAreaAnimationBase SeriesAnimation {
            get { return this.GetValue<CircularAreaAnimationBase>(CircularAreaSeries2D.SeriesAnimationProperty, typeof(CircularAreaSeries2D)); }
            set { this.SetValue(CircularAreaSeries2D.SeriesAnimationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "Transparency")]
        [Category("Presentation")]
        public double Transparency {
            get { return this.GetValue<double>(CircularAreaSeries2D.TransparencyProperty, typeof(CircularAreaSeries2D)); }
            set { this.SetValue(CircularAreaSeries2D.TransparencyProperty, value); }
        }
        /// <summary>
        /// Hidden from designers and code completion in the same way as the AreaSeries2D trigger's
        /// ActualBorder, but keyed on CircularAreaSeries2D.ActualBorderProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(CircularAreaSeries2D), "ActualBorder")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public SeriesBorder ActualBorder {
            get { return this.GetValue<SeriesBorder>(CircularAreaSeries2D.ActualBorderProperty, typeof(CircularAreaSeries2D)); }
            set { this.SetValue(CircularAreaSeries2D.ActualBorderProperty, value); }
        }
    }
}
#endregion Generated Code
