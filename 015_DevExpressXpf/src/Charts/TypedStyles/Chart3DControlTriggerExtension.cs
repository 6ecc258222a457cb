/*
 * Exposes settings of Chart3DControl as strongly typed properties on a trigger extension, so they
 * can be set in typed style triggers. Each property is a thin pair of calls. The getter asks the
 * inherited GetValue<T> for the matching Chart3DControl dependency property and passes the owner
 * type. The setter hands the value to the inherited SetValue for that same property. The class
 * declares no fields, and the properties do not depend on each other, so no call order is needed.
 */
using System.Collections.ObjectModel;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles
{
    /// <summary>
    /// Every property here relies on GetValue and SetValue from ChartControlBaseTriggerExtension.
    /// To add a member, copy the same pattern and keep the generic type argument equal to the
    /// declared property type.
    /// </summary>
    public class Chart3DControlTriggerExtension : ChartControlBaseTriggerExtension
    {
        /// <summary>
        /// The name string in DXTypedStyleDescription, the property name and the dependency
        /// property field prefix are kept identical throughout. Keep all three in step when adding
        /// or renaming a member, so each property stays paired with the right Chart3DControl
        /// property.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "AggregateFunction")]
        public AggregateFunction AggregateFunction { get { return GetValue<AggregateFunction>(Chart3DControl.AggregateFunctionProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.AggregateFunctionProperty, value); } }
        /// <summary>
        /// The order of attributes differs between members and has no effect. AspectRatio is the
        /// Size3D struct, so its getter's type argument is a value type, unlike the brush and
        /// transform members.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "AspectRatio")]
        [Category("Presentation")]
        public System.Windows.Media.Media3D.Size3D AspectRatio { get { return GetValue<System.Windows.Media.Media3D.Size3D>(Chart3DControl.AspectRatioProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.AspectRatioProperty, value); } }
        /// <summary>
        /// Only the getter passes typeof(Chart3DControl); the setter supplies just the dependency
        /// property and value, and every member follows that same asymmetry.
        /// </summary>
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "ContentTransform")]
        public System.Windows.Media.Media3D.Transform3D ContentTransform { get { return GetValue<System.Windows.Media.Media3D.Transform3D>(Chart3DControl.ContentTransformProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.ContentTransformProperty, value); } }
        /// <summary>
        /// Browsable(false) together with EditorBrowsable(Never) hides this brush from the designer
        /// property grid and from code completion. It still stays public and can be set from markup
        /// or code.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairBorderBrush")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public System.Windows.Media.Brush CrosshairBorderBrush { get { return GetValue<System.Windows.Media.Brush>(Chart3DControl.CrosshairBorderBrushProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.CrosshairBorderBrushProperty, value); } }
        /// <summary>
        /// Unlike the hidden crosshair brushes and template around it, CrosshairOptions stays
        /// visible and is grouped under the Crosshair category.
        /// </summary>
        [Category("Crosshair")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairOptions")]
        public Crosshair3DOptions CrosshairOptions { get { return GetValue<Crosshair3DOptions>(Chart3DControl.CrosshairOptionsProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.CrosshairOptionsProperty, value); } }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairPopupBackground")]
        [Browsable(false)]
        public System.Windows.Media.Brush CrosshairPopupBackground { get { return GetValue<System.Windows.Media.Brush>(Chart3DControl.CrosshairPopupBackgroundProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.CrosshairPopupBackgroundProperty, value); } }
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairSeriesLabelForeground")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public System.Windows.Media.Brush CrosshairSeriesLabelForeground { get { return GetValue<System.Windows.Media.Brush>(Chart3DControl.CrosshairSeriesLabelForegroundProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.CrosshairSeriesLabelForegroundProperty, value); } }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairSeriesLabelTemplate")]
        [Browsable(false)]
        public System.Windows.DataTemplate CrosshairSeriesLabelTemplate { get { return GetValue<System.Windows.DataTemplate>(Chart3DControl.CrosshairSeriesLabelTemplateProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.CrosshairSeriesLabelTemplateProperty, value); } }
        /// <summary>
        /// The Category attributes only group members in the property grid: Data, Presentation,
        /// Brushes, Navigation, Crosshair and Elements.
        /// </summary>
        [Category("Brushes")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "DomainBrush")]
        public System.Windows.Media.Brush DomainBrush { get { return GetValue<System.Windows.Media.Brush>(Chart3DControl.DomainBrushProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.DomainBrushProperty, value); } }
        /// <summary>
        /// The three runtime navigation flags are separate bool properties. Setting one here does
        /// not read or change the others.
        /// </summary>
        [Category("Navigation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "EnableRuntimeRotation")]
        public bool EnableRuntimeRotation { get { return GetValue<bool>(Chart3DControl.EnableRuntimeRotationProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.EnableRuntimeRotationProperty, value); } }
        [Category("Navigation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "EnableRuntimeScrolling")]
        public bool EnableRuntimeScrolling { get { return GetValue<bool>(Chart3DControl.EnableRuntimeScrollingProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.EnableRuntimeScrollingProperty, value); } }
        [Category("Navigation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "EnableRuntimeZooming")]
        public bool EnableRuntimeZooming { get { return GetValue<bool>(Chart3DControl.EnableRuntimeZoomingProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.EnableRuntimeZoomingProperty, value); } }
        /// <summary>
        /// The scroll percent is passed through unchanged, with no range check or clamping in this
        /// class. Any limits come from the underlying dependency property.
        /// </summary>
        [Category("Navigation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "HorizontalScrollPercent")]
        public double HorizontalScrollPercent { get { return GetValue<double>(Chart3DControl.HorizontalScrollPercentProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.HorizontalScrollPercentProperty, value); } }
        /// <summary>
        /// The whole LightingCollection instance is handed to SetValue, so assigning replaces the
        /// collection reference rather than merging lights into an existing one.
        /// </summary>
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "LightingCollection")]
        public LightingCollection LightingCollection { get { return GetValue<LightingCollection>(Chart3DControl.LightingCollectionProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.LightingCollectionProperty, value); } }
        /// <summary>
        /// PerspectiveAngle, like PlaneDepthFixed below, is a plain double with no validation in
        /// this class.
        /// </summary>
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "PerspectiveAngle")]
        public double PerspectiveAngle { get { return GetValue<double>(Chart3DControl.PerspectiveAngleProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.PerspectiveAngleProperty, value); } }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "PlaneDepthFixed")]
        public double PlaneDepthFixed { get { return GetValue<double>(Chart3DControl.PlaneDepthFixedProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.PlaneDepthFixedProperty, value); } }
        /// <summary>
        /// SeriesSource is typed to the Series3DSourceBase base class, so any derived source type
        /// can be assigned through this property.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "SeriesSource")]
        public Series3DSourceBase SeriesSource { get { return GetValue<Series3DSourceBase>(Chart3DControl.SeriesSourceProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.SeriesSourceProperty, value); } }
        /// <summary>
        /// Each of the three plane toggles maps to its own dependency property. Showing one plane
        /// does not affect the other two here.
        /// </summary>
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "ShowXOYPlane")]
        public bool ShowXOYPlane { get { return GetValue<bool>(Chart3DControl.ShowXOYPlaneProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.ShowXOYPlaneProperty, value); } }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "ShowXOZPlane")]
        public bool ShowXOZPlane { get { return GetValue<bool>(Chart3DControl.ShowXOZPlaneProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.ShowXOZPlaneProperty, value); } }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "ShowYOZPlane")]
        public bool ShowYOZPlane { get { return GetValue<bool>(Chart3DControl.ShowYOZPlaneProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.ShowYOZPlaneProperty, value); } }
        [Category("Navigation")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "VerticalScrollPercent")]
        public double VerticalScrollPercent { get { return GetValue<double>(Chart3DControl.VerticalScrollPercentProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.VerticalScrollPercentProperty, value); } }
        /// <summary>
        /// Each axis property is typed to its axis-specific class, XAxis3D, YAxis3D or ZAxis3D, so
        /// an axis object of the wrong kind cannot be assigned through these setters.
        /// </summary>
        [Category("Elements")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "XAxis")]
        public XAxis3D XAxis { get { return GetValue<XAxis3D>(Chart3DControl.XAxisProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.XAxisProperty, value); } }
        [Category("Elements")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "YAxis")]
        public YAxis3D YAxis { get { return GetValue<YAxis3D>(Chart3DControl.YAxisProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.YAxisProperty, value); } }
        [Category("Elements")]
        [DXTypedStyleDescription(typeof(Chart3DControl), "ZAxis")]
        public ZAxis3D ZAxis { get { return GetValue<ZAxis3D>(Chart3DControl.ZAxisProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.ZAxisProperty, value); } }
        /// <summary>
        /// ZoomPercent goes straight to SetValue without a range check, in the same way as the
        /// scroll percents.
        /// </summary>
        [DXTypedStyleDescription(typeof(Chart3DControl), "ZoomPercent")]
        [Category("Navigation")]
        public double ZoomPercent { get { return GetValue<double>(Chart3DControl.ZoomPercentProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.ZoomPercentProperty, value); } }
        /// <summary>
        /// The collection properties are hidden from designers and code completion like the
        /// crosshair brushes. The setter passes the given ObservableCollection instance to SetValue
        /// without copying it.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairAxisLabelItems")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public ObservableCollection<Crosshair3DAxisLabelItem> CrosshairAxisLabelItems { get { return GetValue<ObservableCollection<Crosshair3DAxisLabelItem>>(Chart3DControl.CrosshairAxisLabelItemsProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.CrosshairAxisLabelItemsProperty, value); } }
        /// <summary>
        /// The element type is CrosshairSeriesLabelItem, while the axis label collection above uses
        /// the 3D-specific Crosshair3DAxisLabelItem.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(Chart3DControl), "CrosshairSeriesLabelItems")]
        [Browsable(false)]
        public ObservableCollection<CrosshairSeriesLabelItem> CrosshairSeriesLabelItems { get { return GetValue<ObservableCollection<CrosshairSeriesLabelItem>>(Chart3DControl.CrosshairSeriesLabelItemsProperty, typeof(Chart3DControl)); } set { SetValue(Chart3DControl.CrosshairSeriesLabelItemsProperty, value); } }
    }
}
