/*
 * Runs a dialog for choosing one series point, for example the point an annotation is anchored to.
 * The constructor lists every series and the points of the selected series, then preselects the
 * series and point matching the annotation's anchor. Changing the series selection refills the
 * point list, and OK closes the dialog with a true result. The caller then reads SeriesPointModel.
 */
using DevExpress.Charts.Native;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Charts;
using System;
using System.Windows;
using System.Windows.Controls;


namespace DevExpress.Charts.Designer.Native
{
    /// <summary>
    /// Interaction logic for SeriesPointEditor.xaml
    /// </summary>
    public partial class SeriesPointEditor : DXWindow {

        /// <summary>
        /// A point must be selected. With no selection, the as-cast yields null and reading
        /// PointModel throws.
        /// </summary>
        public WpfChartSeriesPointModel SeriesPointModel
        {
            get { return (lbPoints.SelectedItem as PointInfo).PointModel; }
        }

        #region Constructors
        public SeriesPointEditor(Theme currentTheme, WpfChartSeriesCollectionModel seriesCollectionModel, WpfChartAnnotationModel annotationModel)
        {
            InitializeComponent();
            try {
                // A theme failure is only logged, so the dialog still opens with its default look.
                ThemeManager.SetTheme(this, currentTheme);
            }
            catch(Exception e) {
                ChartDebug.WriteWarning("Unable to set the MetropolisLight theme. Exception occurred: " + e.Message);
            }

            FillSeriesListBox(seriesCollectionModel);
            FillSeriesPointListBox(this.lbSeries.SelectedItem as SeriesInfo);
            SetSelectedItems(annotationModel);


        }
        #endregion
        private void SetSelectedItems(WpfChartAnnotationModel annotation)
        {
            // The annotation's anchor must be a SeriesPointAnchorPoint, or this cast throws. A
            // null SeriesPoint leaves the default selections unchanged.
            SeriesPoint point= ((SeriesPointAnchorPoint)annotation.Annotation.AnchorPoint).SeriesPoint;
            if (point != null)
            {
                // Matches are found by reference. If several items match, the last one stays
                // selected. The series is selected before the points are scanned.
                foreach (SeriesInfo info in lbSeries.Items)
                    if (info.SeriesModel.Series == point.Series)
                        lbSeries.SelectedItem = info;
                foreach (PointInfo info in lbPoints.Items)
                    if (info.PointModel.SeriesPoint == point)
                        lbPoints.SelectedItem = info;
            }
        }

        /// <summary>
        /// seriesInfo must not be null because its model is read directly. The point list is always
        /// cleared first. An empty or missing point collection leaves it empty with nothing
        /// selected.
        /// </summary>
        private void FillSeriesPointListBox(SeriesInfo seriesInfo)
        {
            lbPoints.Items.Clear();
            WpfChartSeriesPointCollectionModel seriesPointCollection = seriesInfo.SeriesModel.SeriesPointCollectionModel;
            if (seriesPointCollection != null
              && seriesPointCollection.ModelCollection.Count > 0)
            {
                int index;
                for (int i = 0; i < seriesPointCollection.ModelCollection.Count; i++)
                {
                    // Display numbers are 1-based: the item at i = 0 shows as "Point 1".
                    index = i + 1;
                    this.lbPoints.Items.Add(new PointInfo() { PointModel = (WpfChartSeriesPointModel)seriesPointCollection.ModelCollection[i], Index = index });
                }
                // The first point is selected by default, so SeriesPointModel has a value once any
                // point exists.
                this.lbPoints.SelectedIndex = 0;
            }
        }
        private void FillSeriesListBox(WpfChartSeriesCollectionModel seriesList)
        {
            for (int i = 0; i < seriesList.ModelCollection.Count; i++)
            {
                this.lbSeries.Items.Add(new SeriesInfo() { SeriesModel = seriesList.ModelCollection[i] as WpfChartSeriesModel});
            }
        }


        #region Handlers
        /// <summary>
        /// Any earlier point choice is dropped, and the first point of the newly selected series
        /// becomes selected.
        /// </summary>
        private void lbPlaceholders_SelectedIndexChanged(object sender, System.Windows.RoutedEventArgs e)
        {
            FillSeriesPointListBox(this.lbSeries.SelectedItem as SeriesInfo);
        }
        private void btnOk_Click(object sender, System.Windows.RoutedEventArgs e)
        {
            // Setting DialogResult to true is how the caller tells OK apart from other ways of
            // closing.
            this.DialogResult = true;
            this.Close();
        }
        #endregion
    }

    internal class SeriesInfo
    {
        public WpfChartSeriesModel SeriesModel { get; set; }
        public override string ToString()
        {
            // The list box shows each series by its DisplayName.
            return SeriesModel.Series.DisplayName;
        }
 
    }

    internal class PointInfo
    {
        const string Point = "Point";
        public WpfChartSeriesPointModel PointModel { get; set; }
        public int Index { get; set; }
        public override string ToString()
        {
            // Produces the fixed text "Point" plus the 1-based index, for example "Point 3".
            return Point + " " + Index.ToString();
        }
    }
}
