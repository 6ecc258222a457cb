/*
 * Picks the chart data controller that fits the runtime type of a dashboard item view model,
 * passing the same data, series cache, drill-down state and design flag to each. Scatter is tested
 * before plain chart, so a view model of both types gets the scatter controller. Pie items are
 * split further by how values and series are provided. Any other view model gets null, which
 * callers must handle.
 */
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewModel;
using System.Collections;
using System.Collections.Generic;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
	public static class ChartViewerDataControllerFactory {
		public static ChartViewerDataControllerBase CreateInstance(DashboardItemViewModel viewModel, MultiDimensionalData data, ChartSeriesConfiguratorCache configuratorCache, IDictionary<string, IList> drillDownState, bool isDesignMode) {
			ScatterChartDashboardItemViewModel scatter = viewModel as ScatterChartDashboardItemViewModel;
			if(scatter != null)
				return new ScatterChartViewerDataController(scatter, data, configuratorCache, drillDownState, isDesignMode);
			ChartDashboardItemViewModel chart = viewModel as ChartDashboardItemViewModel;
			if(chart != null)
				return new ChartViewerDataController(chart, data, configuratorCache, drillDownState, isDesignMode);
			PieDashboardItemViewModel pie = viewModel as PieDashboardItemViewModel;
			if(pie != null) {
				// The pie checks run in order: values as arguments, then no summary series member,
				// then element selection; a pie matching none of them uses both arguments and
				// series.
				if(pie.ProvideValuesAsArguments)
					return new PieViewerOnlySeriesDataController(pie, data, configuratorCache, drillDownState, isDesignMode);
				if(pie.SummarySeriesMember == null)
					return new PieViewerOnlyArgumentsDataController(pie, data, configuratorCache, drillDownState, isDesignMode);
				if(pie.ContentDescription != null && pie.ContentDescription.ElementSelectionEnabled)
					return new PieViewerElementSelectionEnabledDataController(pie, data, configuratorCache, drillDownState, isDesignMode);
				return new PieViewerArgumentsAndSeriesDataController(pie, data, configuratorCache, drillDownState, isDesignMode);
			}
			RangeFilterDashboardItemViewModel rangeFilter = viewModel as RangeFilterDashboardItemViewModel;
			if(rangeFilter != null)
				return new RangeFilterViewerDataController(rangeFilter, data, configuratorCache, drillDownState, isDesignMode);
			return null;
		}
	}
}
