/*
 * Base grid model for moving-average indicators, exposing the value level, averaging kind,
 * envelope percent and point count of the wrapped MovingAverage. Getters read the indicator
 * directly; setters pass the property name and value to SetProperty rather than writing to the
 * indicator.
 */
namespace DevExpress.Charts.Designer.Native {
    using System.ComponentModel;
    using System.Windows;
    using DevExpress.Charts.Native;
    using DevExpress.Xpf.Charts;

    public abstract class WpfChartMovingAveragePropertyGridModel : WpfChartIndicatorPropertyGridModel {
        /// <summary>
        /// The as-cast yields null for any indicator that is not a MovingAverage, and each getter
        /// below then throws NullReferenceException.
        /// </summary>
        protected internal MovingAverage Indicator { get { return base.Indicator as MovingAverage; } }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel)]
        [Category("Behavior")]
        public ValueLevel ValueLevel {
            get { return Indicator.ValueLevel; }
            set { SetProperty("ValueLevel", value); }
        }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_MovingAverageKind)]
        [Category("Behavior")]
        public MovingAverageKind MovingAverageKind {
            get { return Indicator.MovingAverageKind; }
            set { SetProperty("MovingAverageKind", value); }
        }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_EnvelopePercent)]
        [Category("Behavior")]
        public double EnvelopePercent {
            get { return Indicator.EnvelopePercent; }
            set { SetProperty("EnvelopePercent", value); }
        }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        [Category("Behavior")]
        public int PointsCount {
            get { return Indicator.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
        public WpfChartMovingAveragePropertyGridModel() { }
        public WpfChartMovingAveragePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
}
