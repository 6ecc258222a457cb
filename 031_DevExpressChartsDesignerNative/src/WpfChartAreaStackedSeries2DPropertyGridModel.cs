/*
 * Property grid models for stacked area series and their spline and step variants, all built on
 * the first class here. Getters read the underlying series, and setters pass a property name and
 * value to SetProperty. The border wrapper follows the series' border through UpdateInternal, as
 * in the plain area model. Subclasses add only LineTension or nothing, and their constructors call
 * UpdateInternal again after the base constructor has done so.
 */
using System.ComponentModel;
using System.Windows;
using DevExpress.Charts.Native;
using DevExpress.Xpf.Charts;
namespace DevExpress.Charts.Designer.Native {
    public class WpfChartAreaStackedSeries2DPropertyGridModel : WpfChartMarkerSeries2DPropertyGridModel {
        /// <summary>
        /// Narrows the inherited series with an as cast; the getters below assume the wrapped
        /// series is an AreaStackedSeries2D.
        /// </summary>
        AreaStackedSeries2D Series { get { return base.Series as AreaStackedSeries2D; } }

        /// <summary>
        /// Hidden from the grid and fixed: the getter always returns false and the setter discards
        /// the value.
        /// </summary>
        [Browsable(false)]
        public bool ColorEach {
            get { return false; }
            set { }
        }
        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Transparency)]
        [Description("PropertyForOptions")]
        public double Transparency {
            get { return Series.Transparency; }
            set { SetProperty("Transparency", value); }
        }
        [Category("Animation")]
        public AreaStacked2DFadeInAnimation PointAnimation {
            get { return Series.PointAnimation; }
            set { SetProperty("PointAnimation", value); }
        }
        [Category("Animation")]
        public Area2DAnimationBase SeriesAnimation {
            get { return Series.SeriesAnimation; }
            set { SetProperty("SeriesAnimation", value); }
        }

        WpfChartSeriesBorderPropertyGridModel border;
        [Category("Presentation")]
        [TypeConverter(typeof(ExpandableObjectConverter))]
        public WpfChartSeriesBorderPropertyGridModel Border {
            get { return border; }
            // A non-null value from the grid is not stored; it is replaced with a new default
            // SeriesBorder before SetProperty, while null clears the border.
            set { SetProperty("Border", value != null ? new SeriesBorder() : null); }
        }

        public WpfChartAreaStackedSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
                UpdateInternal();
        }
        /// <summary>
        /// Keeps the current wrapper while it still wraps the series' border instance, and builds a
        /// new one with the "Border." prefix when that instance changes. It drops the wrapper once
        /// the series border is null.
        /// </summary>
        protected override void UpdateInternal() {
            base.UpdateInternal();
            if(Series.Border != null) {
                if(border == null || Series.Border != border.Border)
                    border = new WpfChartSeriesBorderPropertyGridModel(ChartModel, Series.Border, "Border.");
            }
            else
                border = null;
        }
    }

    public class WpfChartSplineAreaStackedSeries2DPropertyGridModel : WpfChartAreaStackedSeries2DPropertyGridModel {
        /// <summary>
        /// Each subclass declares its own private Series narrowing, since the private one in the
        /// base class is not visible here.
        /// </summary>
        SplineAreaStackedSeries2D Series { get { return base.Series as SplineAreaStackedSeries2D; } }

        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_LineTension)]
        [Description("PropertyForOptions")]
        public double LineTension {
            get { return Series.LineTension; }
            set { SetProperty("LineTension", value); }
        }

        public WpfChartSplineAreaStackedSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
                // This second call repeats the base constructor's UpdateInternal; with an
                // unchanged border the existing wrapper is kept.
                UpdateInternal();
        }
    }

    public class WpfChartSplineAreaFullStackedSeries2DPropertyGridModel : WpfChartAreaStackedSeries2DPropertyGridModel {
        SplineAreaFullStackedSeries2D Series { get { return base.Series as SplineAreaFullStackedSeries2D; } }

        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_LineTension)]
        [Description("PropertyForOptions")]
        public double LineTension {
            get { return Series.LineTension; }
            set { SetProperty("LineTension", value); }
        }

        public WpfChartSplineAreaFullStackedSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
                UpdateInternal();
        }
    }

    /// <summary>
    /// Adds no properties of its own and only repeats UpdateInternal after the base constructor.
    /// </summary>
    public class WpfChartAreaStepStackedSeries2DPropertyGridModel : WpfChartAreaStackedSeries2DPropertyGridModel {
        public WpfChartAreaStepStackedSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
                UpdateInternal();
        }
    }

    public class WpfChartSplineAreaSeries2DPropertyGridModel : WpfChartAreaSeries2DPropertyGridModel {
        SplineAreaSeries2D Series { get { return base.Series as SplineAreaSeries2D; } }

        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_LineTension)]
        [Description("PropertyForOptions")]
        public double LineTension {
            get { return Series.LineTension; }
            set { SetProperty("LineTension", value); }
        }

        public WpfChartSplineAreaSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
                UpdateInternal();
        }
    }
}
