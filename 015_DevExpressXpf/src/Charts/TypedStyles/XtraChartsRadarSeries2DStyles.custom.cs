/*
 * Pairs each radar 2D series type with a typed style class and a trigger-extension class, built
 * the same way as the polar set. Styles override GetTargetType to report the radar series and
 * inherit setters from the matching circular style, and trigger extensions inherit from circular
 * trigger extensions. Only the range-area pair adds members, covering the second value in numeric
 * and date-time form, with markup-extension sources on the style side alone.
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
    /// No setters of its own; it differs from CircularAreaSeries2DStyle only in reporting
    /// RadarAreaSeries2D as its target.
    /// </summary>
    public class RadarAreaSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularAreaSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(RadarAreaSeries2D);
        }
    }
    public class RadarAreaSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularAreaSeries2DTriggerExtension {
    }
    /// <summary>
    /// Line-scatter style over CircularLineScatterSeries2DStyle; only the target type is new.
    /// </summary>
    public class RadarLineScatterSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularLineScatterSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(RadarLineScatterSeries2D);
        }
    }
    public class RadarLineScatterSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularLineScatterSeries2DTriggerExtension {
    }
    public class RadarLineSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularLineSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(RadarLineSeries2D);
        }
    }
    public class RadarLineSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularLineSeries2DTriggerExtension {
    }
    /// <summary>
    /// Uses CircularSeries2DStyle directly as its base, unlike the area, line and range-area styles
    /// in this file.
    /// </summary>
    public class RadarPointSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(RadarPointSeries2D);
        }
    }
    /// <summary>
    /// Empty, like every other radar trigger extension here except the range-area one.
    /// </summary>
    public class RadarPointSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularSeries2DTriggerExtension {
    }
    public class RadarRangeAreaSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularRangeAreaSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(RadarRangeAreaSeries2D);
        }
        /// <summary>
        /// DateTimeValue2 and DateTimeValue2_Source both address
        /// RadarRangeAreaSeries2D.DateTimeValue2Property; one holds a literal DateTime and the
        /// other a markup extension passed to SetSource.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RadarRangeAreaSeries2D), "DateTimeValue2")]
[System.ComponentModel.Category(@"Data")]
public System.DateTime DateTimeValue2 { get { return this.GetValue<System.DateTime>(RadarRangeAreaSeries2D.DateTimeValue2Property, typeof(RadarRangeAreaSeries2D)); } set { SetValue(RadarRangeAreaSeries2D.DateTimeValue2Property, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RadarRangeAreaSeries2D), "DateTimeValue2")]
[System.ComponentModel.Category(@"Data")]
public System.Windows.Markup.MarkupExtension DateTimeValue2_Source { get { return GetSource_(RadarRangeAreaSeries2D.DateTimeValue2Property); } set { SetSource(RadarRangeAreaSeries2D.DateTimeValue2Property, value); } }
/// <summary>
/// Numeric second value. The getter passes typeof(RadarRangeAreaSeries2D) as the owner type, which
/// the setter does not.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RadarRangeAreaSeries2D), "Value2")]
[System.ComponentModel.Category(@"Data")]
public double Value2 { get { return this.GetValue<double>(RadarRangeAreaSeries2D.Value2Property, typeof(RadarRangeAreaSeries2D)); } set { SetValue(RadarRangeAreaSeries2D.Value2Property, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RadarRangeAreaSeries2D), "Value2")]
[System.ComponentModel.Category(@"Data")]
public System.Windows.Markup.MarkupExtension Value2_Source { get { return GetSource_(RadarRangeAreaSeries2D.Value2Property); } set { SetSource(RadarRangeAreaSeries2D.Value2Property, value); } }
    }
    /// <summary>
    /// Adds the literal second-value setters on top of CircularRangeAreaSeries2DTriggerExtension,
    /// without _Source variants.
    /// </summary>
    public class RadarRangeAreaSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularRangeAreaSeries2DTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RadarRangeAreaSeries2D), "DateTimeValue2")]
[System.ComponentModel.Category(@"Data")]
public System.DateTime DateTimeValue2 { get { return this.GetValue<System.DateTime>(RadarRangeAreaSeries2D.DateTimeValue2Property, typeof(RadarRangeAreaSeries2D)); } set { SetValue(RadarRangeAreaSeries2D.DateTimeValue2Property, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RadarRangeAreaSeries2D), "Value2")]
[System.ComponentModel.Category(@"Data")]
public double Value2 { get { return this.GetValue<double>(RadarRangeAreaSeries2D.Value2Property, typeof(RadarRangeAreaSeries2D)); } set { SetValue(RadarRangeAreaSeries2D.Value2Property, value); } }
    }
}
#pragma warning restore 1591
