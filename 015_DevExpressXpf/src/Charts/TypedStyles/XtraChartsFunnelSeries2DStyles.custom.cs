/*
 * Gives the 2D funnel series a typed style and a typed trigger extension, each a set of strongly
 * typed properties that read and write FunnelSeries2D dependency properties. The style reports
 * FunnelSeries2D from GetTargetType. For each of its eight properties, the style pairs a
 * literal-value property with a _Source property that accepts a markup extension for the same
 * dependency property. The trigger extension repeats those eight literal properties, drops the
 * _Source variants and adds ActualBorder and Titles, which the style does not expose.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;

using System.ComponentModel;
#pragma warning disable 1591
namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Derives from the general SeriesStyle rather than a circular base; every member below is
    /// keyed to a FunnelSeries2D property identifier.
    /// </summary>
    public class FunnelSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.SeriesStyle {
        /// <summary>
        /// Names the series type this style is meant for, following the same override pattern as
        /// the polar and radar styles.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(FunnelSeries2D);
        }
        /// <summary>
        /// Every literal property follows one shape. The getter calls GetValue&lt;T&gt; with the
        /// dependency property and typeof(FunnelSeries2D), the setter calls SetValue with the
        /// property and value, and the DXTypedStyleDescription attribute names the same member on
        /// FunnelSeries2D.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "AlignToCenter")]
[System.ComponentModel.Category(@"Presentation")]
public bool AlignToCenter { get { return this.GetValue<bool>(FunnelSeries2D.AlignToCenterProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.AlignToCenterProperty, value); } }
/// <summary>
/// Shares AlignToCenterProperty with the property above; use this one when the value should come
/// from a markup extension rather than a fixed bool.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "AlignToCenter")]
[System.ComponentModel.Category(@"Presentation")]
public System.Windows.Markup.MarkupExtension AlignToCenter_Source { get { return GetSource_(FunnelSeries2D.AlignToCenterProperty); } set { SetSource(FunnelSeries2D.AlignToCenterProperty, value); } }
/// <summary>
/// Typed as SeriesBorder, so only a SeriesBorder instance can be assigned; the Category attribute
/// places it under Presentation in property grids.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "Border")]
[System.ComponentModel.Category(@"Presentation")]
public SeriesBorder Border { get { return this.GetValue<SeriesBorder>(FunnelSeries2D.BorderProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.BorderProperty, value); } }
/// <summary>
/// Markup-extension counterpart of Border, writing through SetSource to BorderProperty.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "Border")]
[System.ComponentModel.Category(@"Presentation")]
public System.Windows.Markup.MarkupExtension Border_Source { get { return GetSource_(FunnelSeries2D.BorderProperty); } set { SetSource(FunnelSeries2D.BorderProperty, value); } }
/// <summary>
/// HeightToWidthRatio and HeightToWidthRatioAuto map to separate dependency properties; these
/// wrappers set each on its own and do not adjust one when the other changes.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "HeightToWidthRatio")]
[System.ComponentModel.Category(@"Presentation")]
public double HeightToWidthRatio { get { return this.GetValue<double>(FunnelSeries2D.HeightToWidthRatioProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.HeightToWidthRatioProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "HeightToWidthRatio")]
[System.ComponentModel.Category(@"Presentation")]
public System.Windows.Markup.MarkupExtension HeightToWidthRatio_Source { get { return GetSource_(FunnelSeries2D.HeightToWidthRatioProperty); } set { SetSource(FunnelSeries2D.HeightToWidthRatioProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "HeightToWidthRatioAuto")]
[System.ComponentModel.Category(@"Presentation")]
public bool HeightToWidthRatioAuto { get { return this.GetValue<bool>(FunnelSeries2D.HeightToWidthRatioAutoProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.HeightToWidthRatioAutoProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "HeightToWidthRatioAuto")]
[System.ComponentModel.Category(@"Presentation")]
public System.Windows.Markup.MarkupExtension HeightToWidthRatioAuto_Source { get { return GetSource_(FunnelSeries2D.HeightToWidthRatioAutoProperty); } set { SetSource(FunnelSeries2D.HeightToWidthRatioAutoProperty, value); } }
/// <summary>
/// Funnel2DModel is the accepted type, so a model must be a Funnel2DModel or one of its subclasses.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "Model")]
[System.ComponentModel.Category(@"Presentation")]
public Funnel2DModel Model { get { return this.GetValue<Funnel2DModel>(FunnelSeries2D.ModelProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.ModelProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "Model")]
[System.ComponentModel.Category(@"Presentation")]
public System.Windows.Markup.MarkupExtension Model_Source { get { return GetSource_(FunnelSeries2D.ModelProperty); } set { SetSource(FunnelSeries2D.ModelProperty, value); } }
/// <summary>
/// Grouped under Animation rather than Presentation; typed as Funnel2DSeriesPointAnimationBase, so
/// only that animation family can be assigned.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "PointAnimation")]
[System.ComponentModel.Category(@"Animation")]
public Funnel2DSeriesPointAnimationBase PointAnimation { get { return this.GetValue<Funnel2DSeriesPointAnimationBase>(FunnelSeries2D.PointAnimationProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.PointAnimationProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "PointAnimation")]
[System.ComponentModel.Category(@"Animation")]
public System.Windows.Markup.MarkupExtension PointAnimation_Source { get { return GetSource_(FunnelSeries2D.PointAnimationProperty); } set { SetSource(FunnelSeries2D.PointAnimationProperty, value); } }
/// <summary>
/// An int, unlike the double ratio above; a XAML value for it must parse as a whole number.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "PointDistance")]
[System.ComponentModel.Category(@"Presentation")]
public int PointDistance { get { return this.GetValue<int>(FunnelSeries2D.PointDistanceProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.PointDistanceProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "PointDistance")]
[System.ComponentModel.Category(@"Presentation")]
public System.Windows.Markup.MarkupExtension PointDistance_Source { get { return GetSource_(FunnelSeries2D.PointDistanceProperty); } set { SetSource(FunnelSeries2D.PointDistanceProperty, value); } }
/// <summary>
/// Listed under Layout; Funnel2DLabelPosition is the only accepted type.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "LabelPosition")]
[System.ComponentModel.Category(@"Layout")]
public Funnel2DLabelPosition LabelPosition { get { return this.GetValue<Funnel2DLabelPosition>(FunnelSeries2D.LabelPositionProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.LabelPositionProperty, value); } }
/// <summary>
/// Last of the eight _Source members; each literal property in this class has exactly one.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "LabelPosition")]
[System.ComponentModel.Category(@"Layout")]
public System.Windows.Markup.MarkupExtension LabelPosition_Source { get { return GetSource_(FunnelSeries2D.LabelPositionProperty); } set { SetSource(FunnelSeries2D.LabelPositionProperty, value); } }
    }
    /// <summary>
    /// Derives from SeriesTriggerExtension and keys every property to FunnelSeries2D, just as the
    /// style does.
    /// </summary>
    public class FunnelSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.SeriesTriggerExtension {
        /// <summary>
        /// Getter and setter are identical to the style's AlignToCenter, so a trigger and a style
        /// address the same dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "AlignToCenter")]
[System.ComponentModel.Category(@"Presentation")]
public bool AlignToCenter { get { return this.GetValue<bool>(FunnelSeries2D.AlignToCenterProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.AlignToCenterProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "Border")]
[System.ComponentModel.Category(@"Presentation")]
public SeriesBorder Border { get { return this.GetValue<SeriesBorder>(FunnelSeries2D.BorderProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.BorderProperty, value); } }
/// <summary>
/// Kept as a separate setter from HeightToWidthRatioAuto below, as in the style.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "HeightToWidthRatio")]
[System.ComponentModel.Category(@"Presentation")]
public double HeightToWidthRatio { get { return this.GetValue<double>(FunnelSeries2D.HeightToWidthRatioProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.HeightToWidthRatioProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "HeightToWidthRatioAuto")]
[System.ComponentModel.Category(@"Presentation")]
public bool HeightToWidthRatioAuto { get { return this.GetValue<bool>(FunnelSeries2D.HeightToWidthRatioAutoProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.HeightToWidthRatioAutoProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "Model")]
[System.ComponentModel.Category(@"Presentation")]
public Funnel2DModel Model { get { return this.GetValue<Funnel2DModel>(FunnelSeries2D.ModelProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.ModelProperty, value); } }
/// <summary>
/// Same animation base type as the style, so a point animation assignable in one fits the other.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "PointAnimation")]
[System.ComponentModel.Category(@"Animation")]
public Funnel2DSeriesPointAnimationBase PointAnimation { get { return this.GetValue<Funnel2DSeriesPointAnimationBase>(FunnelSeries2D.PointAnimationProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.PointAnimationProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "PointDistance")]
[System.ComponentModel.Category(@"Presentation")]
public int PointDistance { get { return this.GetValue<int>(FunnelSeries2D.PointDistanceProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.PointDistanceProperty, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "LabelPosition")]
[System.ComponentModel.Category(@"Layout")]
public Funnel2DLabelPosition LabelPosition { get { return this.GetValue<Funnel2DLabelPosition>(FunnelSeries2D.LabelPositionProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.LabelPositionProperty, value); } }
/// <summary>
/// ActualBorder is hidden from IntelliSense and property grids by EditorBrowsable(Never) and
/// Browsable(false), yet it remains a public read-write property that calls SetValue on
/// ActualBorderProperty.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "ActualBorder")]
[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
[System.ComponentModel.Browsable(false)]
public SeriesBorder ActualBorder { get { return this.GetValue<SeriesBorder>(FunnelSeries2D.ActualBorderProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.ActualBorderProperty, value); } }
/// <summary>
/// Titles takes a whole TitleCollection and sits under the Elements category; the setter hands the
/// entire collection to SetValue.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FunnelSeries2D), "Titles")]
[System.ComponentModel.Category(@"Elements")]
public TitleCollection Titles { get { return this.GetValue<TitleCollection>(FunnelSeries2D.TitlesProperty, typeof(FunnelSeries2D)); } set { SetValue(FunnelSeries2D.TitlesProperty, value); } }
    }
}
#pragma warning restore 1591
