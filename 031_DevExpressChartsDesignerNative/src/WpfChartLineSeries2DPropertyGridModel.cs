/*
 * Property grid models for 2D line series and their spline and step variants. Marker, animation
 * and isolated-point settings are read from the series and written by name through SetProperty.
 * The line style is the nested object: a cached WpfChartLineStylePropertyGridModel that
 * UpdateInternal builds, reuses or clears to follow the series' current LineStyle instance.
 */
using System.ComponentModel;
using DevExpress.Charts.Native;
using DevExpress.Xpf.Charts;
namespace DevExpress.Charts.Designer.Native {
    public class WpfChartLineSeries2DPropertyGridModel : WpfChartMarkerSeries2DPropertyGridModel {
        /// <summary>
        /// Narrowed with an as cast; every getter below assumes the wrapped series is a
        /// LineSeries2D.
        /// </summary>
        LineSeries2D Series { get { return base.Series as LineSeries2D; } }

        [Category("Presentation")]
        public Marker2DModel MarkerModel {
            get { return Series.MarkerModel; }
            set { SetProperty("MarkerModel", value); }
        }
        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MarkerSize)]
        [Description("PropertyForOptions")]
        public int MarkerSize {
            get { return Series.MarkerSize; }
            set { SetProperty("MarkerSize", value); }
        }
        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MarkerVisible)]
        [Description("PropertyForOptions")]
        public bool MarkerVisible {
            get { return Series.MarkerVisible; }
            set { SetProperty("MarkerVisible", value); }
        }
        [Category("Animation")]
        public Marker2DAnimationBase PointAnimation {
            get { return Series.PointAnimation; }
            set { SetProperty("PointAnimation", value); }
        }
        [Category("Animation")]
        public Line2DAnimationBase SeriesAnimation {
            get { return Series.SeriesAnimation; }
            set { SetProperty("SeriesAnimation", value); }
        }

        WpfChartLineStylePropertyGridModel lineStyle;
        [Category("Presentation")]
        [TypeConverter(typeof(ExpandableObjectConverter))]
        public WpfChartLineStylePropertyGridModel LineStyle {
            get { return lineStyle; }
            // Assigning any non-null style replaces it with a new default LineStyle, so the object
            // from the grid is not used; null removes the style.
            set { SetProperty("LineStyle", value != null ? new LineStyle() : null); }
        }
        [Category("Behavior")]
        public bool ShowIsolatedPoints {
            get { return Series.ShowIsolatedPoints; }
            set { SetProperty("ShowIsolatedPoints", value); }
        }        

        public WpfChartLineSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
                UpdateInternal();
        }
        /// <summary>
        /// The wrapper is recreated only when the series holds a different LineStyle instance, so
        /// repeated calls keep it. Unlike the border wrappers in the area models, it also receives
        /// SetObjectPropertyCommand.
        /// </summary>
        protected override void UpdateInternal() {
            base.UpdateInternal();
            if(Series.LineStyle != null) {
                if(lineStyle == null || Series.LineStyle != lineStyle.LineStyle)
                    lineStyle = new WpfChartLineStylePropertyGridModel(ChartModel, Series.LineStyle, SetObjectPropertyCommand, "LineStyle.");
            }
            else
                lineStyle = null;
        }
    }

    public class WpfChartSplineSeries2DPropertyGridModel : WpfChartLineSeries2DPropertyGridModel {
        /// <summary>
        /// Declares its own narrowing, since the base's private Series is not visible here;
        /// LineTension needs a SplineSeries2D.
        /// </summary>
        SplineSeries2D Series { get { return base.Series as SplineSeries2D; } }
        
        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_LineTension)]
        [Description("PropertyForOptions")]
        public double LineTension {
            get { return Series.LineTension; }
            set { SetProperty("LineTension", value); }
        }

        public WpfChartSplineSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
                // Repeats UpdateInternal after the base constructor; with the line style
                // unchanged, the existing wrapper stays.
                UpdateInternal();
        }
    }

    public class WpfChartLineStepSeries2DPropertyGridModel : WpfChartLineSeries2DPropertyGridModel {
        LineStepSeries2D Series { get { return base.Series as LineStepSeries2D; } }

        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_InvertedStep)]
        [Description("PropertyForOptions")]
        public bool InvertedStep {
            get { return Series.InvertedStep; }
            set { SetProperty("InvertedStep", value); }
        }

        /// <summary>
        /// Relies on the base constructor's UpdateInternal for the line style wrapper and adds only
        /// the InvertedStep flag.
        /// </summary>
        public WpfChartLineStepSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
        }
    }
}
