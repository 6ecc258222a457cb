/*
 * Property grid model for 2D bubble series. It adds a weight data member, minimum and maximum
 * bubble size, marker model, transparency and point animation to the marker series model, plus a
 * bubble label model.
 */
using System.ComponentModel;
using DevExpress.Charts.Native;
using DevExpress.Xpf.Charts;
namespace DevExpress.Charts.Designer.Native {
    public class WpfChartBubbleSeries2DPropertyGridModel : WpfChartMarkerSeries2DPropertyGridModel {
        BubbleSeries2D Series { get { return base.Series as BubbleSeries2D; } }

        [Category("Data")]
        public string WeightDataMember {
            get { return Series.WeightDataMember; }
            // The weight member goes through a SelectWeightDataMemberCommand rather than
            // SetProperty by name, with the member name used for both DataMemberInfo arguments.
            set { SetProperty(new SelectWeightDataMemberCommand(ChartModel), new DataMemberInfo(value, value)); }
        }
        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MinSize)]
        [Description("PropertyForOptions")]
        public double MinSize {
            get { return Series.MinSize; }
            set { SetProperty("MinSize", value); }
        }
        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MaxSize)]
        [Description("PropertyForOptions")]
        public double MaxSize {
            get { return Series.MaxSize; }
            set { SetProperty("MaxSize", value); }
        }

        [Category("Presentation")]
        public Marker2DModel MarkerModel {
            get { return Series.MarkerModel; }
            set { SetProperty("MarkerModel", value); }
        }
        /// <summary>
        /// Unlike the area models, Transparency here carries no OptionsHeader or Description
        /// attribute, only its category.
        /// </summary>
        [Category("Presentation")]
        public double Transparency {
            get { return Series.Transparency; }
            set { SetProperty("Transparency", value); }
        }
        [Category("Animation")]
        public Marker2DAnimationBase PointAnimation {
            get { return Series.PointAnimation; }
            set { SetProperty("PointAnimation", value); }
        }        

        public WpfChartBubbleSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
        }
        /// <summary>
        /// Overrides the label model factory to return the bubble label model, built from the chart
        /// model and the series label.
        /// </summary>
        protected override WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() {
            return new WpfChartSeriesLabelBubbleSeries2DPropertyGridModel(ChartModel, Series.Label);
        }
    }
}
