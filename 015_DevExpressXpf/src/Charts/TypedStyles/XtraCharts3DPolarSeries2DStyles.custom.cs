/*
 * Pairs each polar 2D series type with a typed style class and a trigger-extension class. Every
 * style overrides GetTargetType to report its concrete polar series, and it inherits its setters
 * from the matching circular style. The trigger extensions likewise inherit from circular trigger
 * extensions. Only the range-area pair declares members of its own: it exposes the series' second
 * value in numeric and date-time form, and only the style side also offers a markup-extension
 * source for each.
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
    /// Adds no setters of its own; the only difference from CircularAreaSeries2DStyle is the target
    /// type returned below.
    /// </summary>
    public class PolarAreaSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularAreaSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(PolarAreaSeries2D);
        }
    }
    /// <summary>
    /// Declares no members, so every trigger property it offers comes from
    /// CircularAreaSeries2DTriggerExtension.
    /// </summary>
    public class PolarAreaSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularAreaSeries2DTriggerExtension {
    }
    public class PolarLineScatterSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularLineScatterSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(PolarLineScatterSeries2D);
        }
    }
    public class PolarLineScatterSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularLineScatterSeries2DTriggerExtension {
    }
    public class PolarLineSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularLineSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(PolarLineSeries2D);
        }
    }
    public class PolarLineSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularLineSeries2DTriggerExtension {
    }
    /// <summary>
    /// Derives straight from CircularSeries2DStyle, not from an area, line or range-area style as
    /// its siblings in this file do.
    /// </summary>
    public class PolarPointSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(PolarPointSeries2D);
        }
    }
    public class PolarPointSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularSeries2DTriggerExtension {
    }
    public class PolarRangeAreaSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.CircularRangeAreaSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(PolarRangeAreaSeries2D);
        }
        /// <summary>
        /// DateTimeValue2 and DateTimeValue2_Source share DateTimeValue2Property. The first stores
        /// a literal DateTime through GetValue/SetValue, and the second stores a markup extension
        /// through GetSource_/SetSource, so a XAML author can give either a fixed date or, for
        /// example, a binding.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PolarRangeAreaSeries2D), "DateTimeValue2")]
[System.ComponentModel.Category(@"Data")]
public System.DateTime DateTimeValue2 { get { return this.GetValue<System.DateTime>(PolarRangeAreaSeries2D.DateTimeValue2Property, typeof(PolarRangeAreaSeries2D)); } set { SetValue(PolarRangeAreaSeries2D.DateTimeValue2Property, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PolarRangeAreaSeries2D), "DateTimeValue2")]
[System.ComponentModel.Category(@"Data")]
public System.Windows.Markup.MarkupExtension DateTimeValue2_Source { get { return GetSource_(PolarRangeAreaSeries2D.DateTimeValue2Property); } set { SetSource(PolarRangeAreaSeries2D.DateTimeValue2Property, value); } }
/// <summary>
/// Same pairing for the numeric second value. Getters pass typeof(PolarRangeAreaSeries2D) as the
/// owner type, while setters pass only the property identifier.
/// </summary>
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PolarRangeAreaSeries2D), "Value2")]
[System.ComponentModel.Category(@"Data")]
public double Value2 { get { return this.GetValue<double>(PolarRangeAreaSeries2D.Value2Property, typeof(PolarRangeAreaSeries2D)); } set { SetValue(PolarRangeAreaSeries2D.Value2Property, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PolarRangeAreaSeries2D), "Value2")]
[System.ComponentModel.Category(@"Data")]
public System.Windows.Markup.MarkupExtension Value2_Source { get { return GetSource_(PolarRangeAreaSeries2D.Value2Property); } set { SetSource(PolarRangeAreaSeries2D.Value2Property, value); } }
    }
    /// <summary>
    /// Carries the two literal second-value setters but no _Source variants, so triggers built on
    /// it take plain DateTime and double values.
    /// </summary>
    public class PolarRangeAreaSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.CircularRangeAreaSeries2DTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PolarRangeAreaSeries2D), "DateTimeValue2")]
[System.ComponentModel.Category(@"Data")]
public System.DateTime DateTimeValue2 { get { return this.GetValue<System.DateTime>(PolarRangeAreaSeries2D.DateTimeValue2Property, typeof(PolarRangeAreaSeries2D)); } set { SetValue(PolarRangeAreaSeries2D.DateTimeValue2Property, value); } }
[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PolarRangeAreaSeries2D), "Value2")]
[System.ComponentModel.Category(@"Data")]
public double Value2 { get { return this.GetValue<double>(PolarRangeAreaSeries2D.Value2Property, typeof(PolarRangeAreaSeries2D)); } set { SetValue(PolarRangeAreaSeries2D.Value2Property, value); } }
    }
}
#pragma warning restore 1591
