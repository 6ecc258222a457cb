/*
 * Gives moving-average indicators typed style and trigger members for envelope percent, average
 * kind, points count and value level. Each accessor forwards to the base GetValue, SetValue,
 * GetSource_ or SetSource, keyed by a MovingAverage dependency property identifier with
 * MovingAverage as the owner type. The style pairs every typed value with a MarkupExtension source
 * for the same identifier, while the trigger extension offers the typed values alone. Other style
 * classes build on these two, so their members carry over to derived indicators.
 */
using DevExpress.Xpf.Utils.Design;
using System;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class MovingAverageStyle : IndicatorStyle {
        /// <summary>
        /// Targets MovingAverage. Derived styles such as TripleExponentialMovingAverageTemaStyle
        /// override this again and keep the four members below.
        /// </summary>
        protected override Type GetTargetType() { return typeof(MovingAverage); }
        [DXTypedStyleDescription(typeof(MovingAverage), "EnvelopePercent")]
        [System.ComponentModel.Category("Behavior")]
        public double EnvelopePercent {
            // A double, read with GetValue<double>, so fractional percentages can be stored.
            get { return GetValue<double>(MovingAverage.EnvelopePercentProperty, typeof(MovingAverage)); }
            set { SetValue(MovingAverage.EnvelopePercentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "EnvelopePercent")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension EnvelopePercent_Source {
            // Markup-extension source for EnvelopePercent. It shares EnvelopePercentProperty, so
            // both members address one setting.
            get { return GetSource_(MovingAverage.EnvelopePercentProperty); }
            set { SetSource(MovingAverage.EnvelopePercentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "MovingAverageKind")]
        [System.ComponentModel.Category("Behavior")]
        public MovingAverageKind MovingAverageKind {
            // Typed as MovingAverageKind and held under MovingAverageKindProperty.
            get { return GetValue<MovingAverageKind>(MovingAverage.MovingAverageKindProperty, typeof(MovingAverage)); }
            set { SetValue(MovingAverage.MovingAverageKindProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "MovingAverageKind")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension MovingAverageKind_Source {
            // Source counterpart of MovingAverageKind, keyed by the same identifier.
            get { return GetSource_(MovingAverage.MovingAverageKindProperty); }
            set { SetSource(MovingAverage.MovingAverageKindProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "PointsCount")]
        [System.ComponentModel.Category("Behavior")]
        public int PointsCount {
            // An int, so the points count is always a whole number.
            get { return GetValue<int>(MovingAverage.PointsCountProperty, typeof(MovingAverage)); }
            set { SetValue(MovingAverage.PointsCountProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "PointsCount")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension PointsCount_Source {
            // Lets PointsCount come from a markup extension. It writes to the same
            // PointsCountProperty.
            get { return GetSource_(MovingAverage.PointsCountProperty); }
            set { SetSource(MovingAverage.PointsCountProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "ValueLevel")]
        [System.ComponentModel.Category("Behavior")]
        public ValueLevel ValueLevel {
            // Typed as ValueLevel, like the value levels on FinancialIndicatorStyle, but keyed by
            // MovingAverage's own ValueLevelProperty.
            get { return GetValue<ValueLevel>(MovingAverage.ValueLevelProperty, typeof(MovingAverage)); }
            set { SetValue(MovingAverage.ValueLevelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "ValueLevel")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension ValueLevel_Source {
            // Source counterpart of ValueLevel, sharing its identifier.
            get { return GetSource_(MovingAverage.ValueLevelProperty); }
            set { SetSource(MovingAverage.ValueLevelProperty, value); }
        }
    }
    /// <summary>
    /// Trigger-side mirror with the same four identifiers and owner type. It has no _Source
    /// members, and TripleExponentialMovingAverageTemaTriggerExtension inherits it unchanged.
    /// </summary>
    public class MovingAverageTriggerExtension : IndicatorTriggerExtension {
        [DXTypedStyleDescription(typeof(MovingAverage), "EnvelopePercent")]
        [System.ComponentModel.Category("Behavior")]
        public double EnvelopePercent {
            // Double-typed like the style property, so style and trigger values for the envelope
            // percent match in type.
            get { return GetValue<double>(MovingAverage.EnvelopePercentProperty, typeof(MovingAverage)); }
            set { SetValue(MovingAverage.EnvelopePercentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "MovingAverageKind")]
        [System.ComponentModel.Category("Behavior")]
        public MovingAverageKind MovingAverageKind {
            get { return GetValue<MovingAverageKind>(MovingAverage.MovingAverageKindProperty, typeof(MovingAverage)); }
            set { SetValue(MovingAverage.MovingAverageKindProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "PointsCount")]
        [System.ComponentModel.Category("Behavior")]
        public int PointsCount {
            // Int-typed, matching the style's PointsCount.
            get { return GetValue<int>(MovingAverage.PointsCountProperty, typeof(MovingAverage)); }
            set { SetValue(MovingAverage.PointsCountProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverage), "ValueLevel")]
        [System.ComponentModel.Category("Behavior")]
        public ValueLevel ValueLevel {
            get { return GetValue<ValueLevel>(MovingAverage.ValueLevelProperty, typeof(MovingAverage)); }
            set { SetValue(MovingAverage.ValueLevelProperty, value); }
        }
    }
}
