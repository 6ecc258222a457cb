/*
 * Base grid model for financial indicators, exposing two argument points and two value levels of
 * the wrapped FinancialIndicator. Each property reads the indicator directly, and each setter
 * hands its name and value to SetProperty instead of assigning the indicator.
 */
namespace DevExpress.Charts.Designer.Native {
    using System.ComponentModel;
    using DevExpress.Xpf.Charts;

    public abstract class WpfChartFinancialIndicatorPropertyGridModel : WpfChartIndicatorPropertyGridModel {
        /// <summary>
        /// Hides the base Indicator with a typed cast; the result is null when no
        /// FinancialIndicator is wrapped, and the getters below need it to be non-null.
        /// </summary>
        protected internal FinancialIndicator Indicator { get { return base.Indicator as FinancialIndicator; } }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_Argument1)]
        [Category("Behavior")]
        public object Argument1 {
            get { return Indicator.Argument1; }
            set { SetProperty("Argument1", value); }
        }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_Argument2)]
        [Category("Behavior")]
        public object Argument2 {
            get { return Indicator.Argument2; }
            set { SetProperty("Argument2", value); }
        }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel1)]
        [Category("Behavior")]
        public ValueLevel ValueLevel1 {
            get { return Indicator.ValueLevel1; }
            set { SetProperty("ValueLevel1", value); }
        }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel2)]
        [Category("Behavior")]
        public ValueLevel ValueLevel2 {
            get { return Indicator.ValueLevel2; }
            set { SetProperty("ValueLevel2", value); }
        }

        public WpfChartFinancialIndicatorPropertyGridModel() { }
        public WpfChartFinancialIndicatorPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
}
