/*
 * Defines the trigger extension for circular range-area series, which the polar and radar
 * range-area trigger extensions derive from. Each property is a typed wrapper: the getter calls
 * GetValue<T> with a CircularRangeAreaSeries2D dependency property and that type as owner, and the
 * setter calls SetValue with the same property. Several properties come in numbered 1/2 pairs
 * (borders, marker model, size and visibility), alongside separators, animation, transparency,
 * angle limits and a second data member. No _Source variants are declared, so every value is given
 * as a plain typed value.
 */
using System.Windows;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
#pragma warning disable 1591
namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Derives from CircularSeriesBase2DTriggerExtension and has no GetTargetType override; the
    /// polar and radar range-area trigger extensions add DateTimeValue2 and Value2 on top of it.
    /// </summary>
    public class CircularRangeAreaSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularSeriesBase2DTriggerExtension {
        /// <summary>
        /// Border1 and Border2 are independent SeriesBorder properties, each bound to its own
        /// dependency property; setting one leaves the other unchanged in this wrapper.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Border1")]
[System.ComponentModel.Category(@"Presentation")]
public SeriesBorder Border1 { get { return this.GetValue<SeriesBorder>(CircularRangeAreaSeries2D.Border1Property, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.Border1Property, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Border2")]
[System.ComponentModel.Category(@"Presentation")]
public SeriesBorder Border2 { get { return this.GetValue<SeriesBorder>(CircularRangeAreaSeries2D.Border2Property, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.Border2Property, value); } }
/// <summary>
/// LabelValueSeparator and LegendValueSeparator are plain strings filed under Data; the wrappers
/// add no check, so any string reaches SetValue as given.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "LabelValueSeparator")]
[System.ComponentModel.Category(@"Data")]
public string LabelValueSeparator { get { return this.GetValue<string>(CircularRangeAreaSeries2D.LabelValueSeparatorProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.LabelValueSeparatorProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "LegendValueSeparator")]
[System.ComponentModel.Category(@"Data")]
public string LegendValueSeparator { get { return this.GetValue<string>(CircularRangeAreaSeries2D.LegendValueSeparatorProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.LegendValueSeparatorProperty, value); } }
/// <summary>
/// Marker1Model, Marker1Size and Marker1Visible each have their own dependency property; the same
/// three follow for Marker2.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker1Model")]
[System.ComponentModel.Category(@"Presentation")]
public Marker2DModel Marker1Model { get { return this.GetValue<Marker2DModel>(CircularRangeAreaSeries2D.Marker1ModelProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.Marker1ModelProperty, value); } }
/// <summary>
/// Size is an int, so a XAML value must be a whole number.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker1Size")]
[System.ComponentModel.Category(@"Presentation")]
public int Marker1Size { get { return this.GetValue<int>(CircularRangeAreaSeries2D.Marker1SizeProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.Marker1SizeProperty, value); } }
/// <summary>
/// Visibility flags are filed under Behavior rather than Presentation, unlike the model and size
/// beside them.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker1Visible")]
[System.ComponentModel.Category(@"Behavior")]
public bool Marker1Visible { get { return this.GetValue<bool>(CircularRangeAreaSeries2D.Marker1VisibleProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.Marker1VisibleProperty, value); } }
/// <summary>
/// Second-marker trio, mirroring the three properties above one for one.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker2Model")]
[System.ComponentModel.Category(@"Presentation")]
public Marker2DModel Marker2Model { get { return this.GetValue<Marker2DModel>(CircularRangeAreaSeries2D.Marker2ModelProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.Marker2ModelProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker2Size")]
[System.ComponentModel.Category(@"Presentation")]
public int Marker2Size { get { return this.GetValue<int>(CircularRangeAreaSeries2D.Marker2SizeProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.Marker2SizeProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker2Visible")]
[System.ComponentModel.Category(@"Behavior")]
public bool Marker2Visible { get { return this.GetValue<bool>(CircularRangeAreaSeries2D.Marker2VisibleProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.Marker2VisibleProperty, value); } }
/// <summary>
/// Typed as CircularAreaAnimationBase rather than a range-specific type, so any subclass of that
/// base can be assigned.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "SeriesAnimation")]
[System.ComponentModel.Category(@"Animation")]
public CircularAreaAnimationBase SeriesAnimation { get { return this.GetValue<CircularAreaAnimationBase>(CircularRangeAreaSeries2D.SeriesAnimationProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.SeriesAnimationProperty, value); } }
/// <summary>
/// A double passed to SetValue unchanged; no range is enforced in this wrapper.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Transparency")]
[System.ComponentModel.Category(@"Presentation")]
public double Transparency { get { return this.GetValue<double>(CircularRangeAreaSeries2D.TransparencyProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.TransparencyProperty, value); } }
/// <summary>
/// Value2DataMember is a string under Data; the literal Value2 itself is added by the polar and
/// radar subclasses.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Value2DataMember")]
[System.ComponentModel.Category(@"Data")]
public string Value2DataMember { get { return this.GetValue<string>(CircularRangeAreaSeries2D.Value2DataMemberProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.Value2DataMemberProperty, value); } }
/// <summary>
/// RangeAreaLabelKind is the only accepted type, filed under Layout with the two angle properties
/// below.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "LabelKind")]
[System.ComponentModel.Category(@"Layout")]
public RangeAreaLabelKind LabelKind { get { return this.GetValue<RangeAreaLabelKind>(CircularRangeAreaSeries2D.LabelKindProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.LabelKindProperty, value); } }
/// <summary>
/// MaxValueAngle and MinValueAngle are separate doubles, each set through its own dependency
/// property.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "MaxValueAngle")]
[System.ComponentModel.Category(@"Layout")]
public double MaxValueAngle { get { return this.GetValue<double>(CircularRangeAreaSeries2D.MaxValueAngleProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.MaxValueAngleProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "MinValueAngle")]
[System.ComponentModel.Category(@"Layout")]
public double MinValueAngle { get { return this.GetValue<double>(CircularRangeAreaSeries2D.MinValueAngleProperty, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.MinValueAngleProperty, value); } }
/// <summary>
/// ActualBorder1 and ActualBorder2 are hidden from IntelliSense and property grids by
/// EditorBrowsable(Never) and Browsable(false) but stay public and settable.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "ActualBorder1")]
[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
[System.ComponentModel.Browsable(false)]
public SeriesBorder ActualBorder1 { get { return this.GetValue<SeriesBorder>(CircularRangeAreaSeries2D.ActualBorder1Property, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.ActualBorder1Property, value); } }
/// <summary>
/// Hidden counterpart for the second border, matching ActualBorder1.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "ActualBorder2")]
[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
[System.ComponentModel.Browsable(false)]
public SeriesBorder ActualBorder2 { get { return this.GetValue<SeriesBorder>(CircularRangeAreaSeries2D.ActualBorder2Property, typeof(CircularRangeAreaSeries2D)); } set { SetValue(CircularRangeAreaSeries2D.ActualBorder2Property, value); } }
    }
}
#pragma warning restore 1591
