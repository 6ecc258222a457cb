/*
 * Abstract base for 2D bar series grid models, adding bar width and point animation on top of the
 * XY series model. Getters read the series, and setters go through SetProperty by name.
 */
using System.ComponentModel;
using DevExpress.Charts.Native;
using DevExpress.Xpf.Charts;
namespace DevExpress.Charts.Designer.Native {
    public abstract class WpfChartBarSeries2DBasePropertyGridModel : WpfChartXYSeries2DPropertyGridModel {
        /// <summary>
        /// The as cast leaves this null for series that are not BarSeries2DBase, and both getters
        /// depend on it.
        /// </summary>
        BarSeries2DBase Series { get { return base.Series as BarSeries2DBase; } }

        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_BarWidth)]
        [Description("PropertyForOptions")]
        public double BarWidth {
            get { return Series.BarWidth; }
            set { SetProperty("BarWidth", value); }
        }
        [Category("Animation")]
        public Bar2DAnimationBase PointAnimation {
            get { return Series.PointAnimation; }
            set { SetProperty("PointAnimation", value); }
        }

        public WpfChartBarSeries2DBasePropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
        }
    }
}
