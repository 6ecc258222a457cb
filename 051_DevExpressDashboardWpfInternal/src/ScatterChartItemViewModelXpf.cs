/*
 * Scatter chart view model for the WPF viewer. It picks the X axis formatter from the scatter view
 * model's percent and scientific flags. While the chart custom-draws each point, it builds the
 * label from the argument, weight or value texts supplied by the scatter data controller, then
 * applies interactivity rendering. For mouse hits it reports the argument path and the measures in
 * use.
 */
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Xpf.Charts;
using DevExpress.DashboardCommon;

namespace DevExpress.DashboardWpf.Internal {
	public class ScatterChartItemViewModelXpf : ChartItemViewModelXpf {
		public override CrosshairLabelMode CrosshairLabelMode { get { return CrosshairLabelMode.ShowForEachSeries; } }
		public ScatterChartDashboardItemViewModel ScatterViewModel { get { return (ScatterChartDashboardItemViewModel)ChartViewModel; } }
		public override DashboardItemType ItemType { get { return DashboardItemType.Scatter; } }


		public ScatterChartItemViewModelXpf(object parent, string itemName, DashboardItem dashboardItem) :base(parent, itemName, dashboardItem) { }

		protected override AxisFormatterBase CreateAxisXFormatter() {
			// Percent wins when both flags are set, and with neither flag the range-based
			// AxisFormatter is used.
			if (ScatterViewModel.AxisXPercentValues) {
				return new PercentAxisFormatter();
			}
			if (ScatterViewModel.AxisXScientificValues) {
				return new ScientificAxisFormatter();
			}
			return new AxisFormatter();
		}
		
		public override void OnCustomDrawSeriesPoint(CustomDrawSeriesPointEventArgs args) {
			var point = args.SeriesPoint;
			var series = args.Series;
			// The point's Tag holds its argument axis point. The series Tag holds its
			// ChartSeriesItem, whose Holder carries the template view model with the label
			// settings.
			var argumentAxisPoint = (AxisPoint)point.Tag;
			var viewModel = ((ChartSeriesItem)series.Tag).Holder.ViewModel;
			if (viewModel != null && viewModel.PointLabel.ShowPointLabels) {
				switch (viewModel.PointLabel.ScatterContent) {
					case ScatterPointLabelContentType.Argument:
						args.LabelText = GetArgumentText(argumentAxisPoint);
						break;
					case ScatterPointLabelContentType.Weight:
						args.LabelText = GetWeightText(argumentAxisPoint);
						break;
					case ScatterPointLabelContentType.Values:
						args.LabelText = GetValuesText(argumentAxisPoint);
						break;
					case ScatterPointLabelContentType.ArgumentAndWeight:
						// Combined labels join the two parts with a colon, so argument "A" and
						// weight "5" give "A: 5".
						args.LabelText = string.Format("{0}: {1}", GetArgumentText(argumentAxisPoint), GetWeightText(argumentAxisPoint));
						break;
					case ScatterPointLabelContentType.ArgumentAndValues:
						args.LabelText = string.Format("{0}: {1}", GetArgumentText(argumentAxisPoint), GetValuesText(argumentAxisPoint));
						break;
				}
			}
			// Runs for every point, whether or not a label was set.
			OnInteractivityRendering(args);
		}

		protected override string GetCrosshairLabelElementText(Series series, AxisPoint argumentAxisPoint, string[] displayTexts) {
			return ((ScatterChartViewerDataController)dataController).GetCrosshairLabelElementText(argumentAxisPoint);
		}

		public override DataPointInfo GetDataPointInfo(ChartControl chartControl, System.Windows.Input.MouseEventArgs args) {
			DataPointInfo info = new DataPointInfo();
			var position = args.GetPosition(chartControl);
			AxisPointTuple axisPointTuple = GetAxisPointTuple(chartControl, ChartSelectionModeViewModel.Item, position);
			if (axisPointTuple != null) {
				var argumentAxisPoint = axisPointTuple.GetAxisPoint("Argument");
				if(argumentAxisPoint != null)
					info.DimensionValues.Add("Argument", GetDataPointPath(argumentAxisPoint));
				// The measures are the X axis member followed by the first pane's first series
				// template members, with duplicates removed.
				var measures = new List<string> { ScatterViewModel.AxisXDataMember };
				measures.AddRange(ScatterViewModel.Panes[0].SeriesTemplates[0].DataMembers);
				info.Measures.AddRange(measures.Distinct());
				return info;
			}
			// When no tuple is found at the mouse position, null is returned rather than an empty
			// info.
			return null;
		}
		string GetArgumentText(AxisPoint argumentAxisPoint) {
			return dataController.GetSeriesPointArgumentText((object) argumentAxisPoint, ", ");
		}
		string GetWeightText(AxisPoint argumentAxisPoint) {
			return ((ScatterChartViewerDataController)dataController).GetWeightDisplayText(argumentAxisPoint);
		}
		string GetValuesText(AxisPoint argumentAxisPoint) {
			// Value texts are joined with " - ", so "3" and "7" give "3 - 7".
			return string.Join(" - ", ((ScatterChartViewerDataController)dataController).GetValueDisplayTexts(argumentAxisPoint));
		}
	}
}
