/*
 * Exposes an area series' settings to a property grid. Getters read straight from the underlying
 * AreaSeries2D, and setters never touch the series themselves but hand the property name and value
 * to SetProperty. The border is the one nested object. It is kept as a cached wrapper that
 * UpdateInternal builds, reuses or drops so it follows the series' current border instance.
 */
using System.ComponentModel;
using DevExpress.Charts.Native;
using DevExpress.Xpf.Charts;
namespace DevExpress.Charts.Designer.Native {
    public class WpfChartAreaSeries2DPropertyGridModel : WpfChartMarkerSeries2DPropertyGridModel {
        /// <summary>
        /// Narrows the inherited series to AreaSeries2D with an as cast, so each getter below needs
        /// the wrapped series to be of that type.
        /// </summary>
        AreaSeries2D Series { get { return base.Series as AreaSeries2D; } }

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
        [Category("Behavior")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MarkerVisible)]
        [Description("PropertyForOptions")]
        public bool MarkerVisible {
            get { return Series.MarkerVisible; }
            set { SetProperty("MarkerVisible", value); }
        }
        [Category("Presentation")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Transparency)]
        [Description("PropertyForOptions")]
        public double Transparency {
            get { return Series.Transparency; }
            set { SetProperty("Transparency", value); }
        }
        [Category("Animation")]
        public Marker2DAnimationBase PointAnimation {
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
            // Any non-null value swaps in a fresh default SeriesBorder, whatever object the grid
            // passed; null removes the border.
            set { SetProperty("Border", value != null ? new SeriesBorder() : null); }
        }
        
        public WpfChartAreaSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
            : base(chartModel, seriesModel) {
                UpdateInternal();
        }
        /// <summary>
        /// Rebuilds the wrapper only when the series' border instance differs from the wrapped one,
        /// so repeated calls keep the same wrapper, and clears it when the series has no border.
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
}
