/*
 * Property grid models for 2D bar series kinds. The plain bar model adds the bar Model, and the
 * side-by-side variants differ by a StackedGroup property and by overriding CreateSeriesLabelModel
 * for their series kind. The range bar model derives straight from the bar base. It adds a second
 * value data member, min and max marker settings, and label and legend value separators. Values
 * are read from the series; most writes go to SetProperty by name, while the data member goes
 * through a selection command.
 */
using System.ComponentModel;
using DevExpress.Charts.Native;
using DevExpress.Xpf.Charts;
namespace DevExpress.Charts.Designer.Native {
    public class WpfChartBarSeries2DPropertyGridModel : WpfChartBarSeries2DBasePropertyGridModel {
        /// <summary>
        /// Narrows the inherited series to BarSeries2D; it is private, so the subclasses below
        /// declare their own narrowing or use the base member.
        /// </summary>
        BarSeries2D Series { get { return base.Series as BarSeries2D; } }

        [Category("Presentation")]
        public Bar2DModel Model {
            get { return Series.Model; }
            set { SetProperty("Model", value); }
        }

        public WpfChartBarSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
        }
    }

    public class WpfChartBarSideBySideSeries2DPropertyGridModel : WpfChartBarSeries2DPropertyGridModel {
        public WpfChartBarSideBySideSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
        }
        /// <summary>
        /// Supplies a side-by-side label model built from the chart model and the series' current
        /// label.
        /// </summary>
        protected override WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() {
            return new WpfChartSeriesLabelBarSideBySideSeries2DPropertyGridModel(ChartModel, Series.Label);
        }
    }

    public class WpfChartBarSideBySideFullStackedSeries2DPropertyGridModel : WpfChartBarSeries2DPropertyGridModel {
        /// <summary>
        /// The as cast yields null unless the wrapped series is a BarSideBySideFullStackedSeries2D,
        /// which StackedGroup's getter needs.
        /// </summary>
        BarSideBySideFullStackedSeries2D Series { get { return base.Series as BarSideBySideFullStackedSeries2D; } }

        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_StackedGroup)]
        [Description("PropertyForOptions")]
        public object StackedGroup {
            get { return Series.StackedGroup; }
            set { SetProperty("StackedGroup", value); }
        }

        /// <summary>
        /// Unlike the stacked model below, this one keeps the inherited label model.
        /// </summary>
        public WpfChartBarSideBySideFullStackedSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
        }
    }

    public class WpfChartBarSideBySideStackedSeries2DPropertyGridModel : WpfChartBarSeries2DPropertyGridModel {
        BarSideBySideStackedSeries2D Series { get { return base.Series as BarSideBySideStackedSeries2D; } }

        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_StackedGroup)]
        [Description("PropertyForOptions")]
        public object StackedGroup {
            get { return Series.StackedGroup; }
            set { SetProperty("StackedGroup", value); }
        }

        public WpfChartBarSideBySideStackedSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
        }
        /// <summary>
        /// Each series kind gets its own label model class; here it is the stacked side-by-side
        /// one, built on the series' label.
        /// </summary>
        protected override WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() {
            return new WpfChartSeriesLabelBarSideBySideStackedSeries2DPropertyGridModel(ChartModel, Series.Label);
        }
    }

    /// <summary>
    /// Derives from the bar base, not the bar model, so it has no Bar2DModel property and declares
    /// its own RangeBar2DModel instead.
    /// </summary>
    public class WpfChartRangeBarSeries2DPropertyGridModel : WpfChartBarSeries2DBasePropertyGridModel {
        RangeBarSeries2D Series { get { return base.Series as RangeBarSeries2D; } }

        [Category("Data")]
        public string Value2DataMember {
            get { return Series.Value2DataMember; }
            // Unlike the other setters, this routes through a SelectValue2DataMemberCommand and
            // passes the chosen member name as both arguments of DataMemberInfo.
            set { SetProperty(new SelectValue2DataMemberCommand(ChartModel), new DataMemberInfo(value, value)); }
        }

        [Category("Presentation")]
        public RangeBar2DModel Model {
            get { return Series.Model; }
            set { SetProperty("Model", value); }
        }
        /// <summary>
        /// Min and max markers are configured separately, each with its own model, size and
        /// visibility, all forwarded by name.
        /// </summary>
        [Category("Presentation")]
        public Marker2DModel MinMarkerModel {
            get { return Series.MinMarkerModel; }
            set { SetProperty("MinMarkerModel", value); }
        }
        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MinMarkerSize)]
        [Description("PropertyForOptions")]
        public int MinMarkerSize {
            get { return Series.MinMarkerSize; }
            set { SetProperty("MinMarkerSize", value); }
        }
        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MinMarkerVisible)]
        [Description("PropertyForOptions")]
        public bool MinMarkerVisible {
            get { return Series.MinMarkerVisible; }
            set { SetProperty("MinMarkerVisible", value); }
        }
        [Category("Presentation")]
        public Marker2DModel MaxMarkerModel {
            get { return Series.MaxMarkerModel; }
            set { SetProperty("MaxMarkerModel", value); }
        }
        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MaxMarkerSize)]
        [Description("PropertyForOptions")]
        public int MaxMarkerSize {
            get { return Series.MaxMarkerSize; }
            set { SetProperty("MaxMarkerSize", value); }
        }
        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MaxMarkerVisible)]
        [Description("PropertyForOptions")]
        public bool MaxMarkerVisible {
            get { return Series.MaxMarkerVisible; }
            set { SetProperty("MaxMarkerVisible", value); }
        }

        [Category("Data")]
        public string LabelValueSeparator {
            get { return Series.LabelValueSeparator; }
            set { SetProperty("LabelValueSeparator", value); }
        }
        [Category("Data")]
        public string LegendValueSeparator {
            get { return Series.LegendValueSeparator; }
            set { SetProperty("LegendValueSeparator", value); }
        }

        public WpfChartRangeBarSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
        }
        /// <summary>
        /// Range bars get a label model of their own type, built from the series' current label.
        /// </summary>
        protected override WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() {
            return new WpfChartSeriesLabelRangeBarSeries2DPropertyGridModel(ChartModel, Series.Label);
        }
    }
}
