/*
 * Property grid model for step area series that adds one InvertedStep flag to the area model, read
 * from the series and written through SetProperty.
 */
using System.ComponentModel;
using DevExpress.Charts.Native;
using DevExpress.Xpf.Charts;
namespace DevExpress.Charts.Designer.Native {
    public class WpfChartAreaStepSeries2DPropertyGridModel : WpfChartAreaSeries2DPropertyGridModel {
        AreaStepSeries2D Series { get { return base.Series as AreaStepSeries2D; } }

        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_InvertedStep)]
        [Description("PropertyForOptions")]
        public bool InvertedStep {
            get { return Series.InvertedStep; }
            set { SetProperty("InvertedStep", value); }
        }

        /// <summary>
        /// No UpdateInternal call here; the area base constructor has already built the border
        /// wrapper.
        /// </summary>
        public WpfChartAreaStepSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
        }
    }
}
