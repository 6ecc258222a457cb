/*
 * Picks the template for a generated grid column. The column's view model chooses first and is
 * given this selector and a resource provider. When it returns null, the default dashboard column
 * template is used, taken from the property or the theme.
 */
using DevExpress.DashboardWpf.Internal;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Resources;
using DevExpress.Utils;

namespace DevExpress.Xpf.Dashboard.Themes {
	public class GridColumnGeneratorTemplateSelector : DashboardDataTemplateSelector<GridItemThemeKeyExtension, GridItemThemeKeys> {
		public DataTemplate DeltaTemplate { get; set; }
		public DataTemplate SparklineTemplate { get; set; }
		public DataTemplate StartEndSparklineTemplate { get; set; }
		public DataTemplate DefaultDashboardColumnTemplate { get; set; }
		public DataTemplate HiddenColumnTemplate { get; set; }
		public DataTemplate HyperlinkColumnTemplate { get; set; }
		public override DataTemplate SelectTemplate(object item, DependencyObject container) {
			var resourceProvider = GetResourceProvider(container as FrameworkElement);
			// Direct cast: an item that is not an IGridColumnViewModel throws InvalidCastException
			// instead of yielding null.
			var viewModel = (IGridColumnViewModel)item;
			DataTemplate template = viewModel.SelectColumnTemplate(this, resourceProvider);
			// The fallback follows the same rule as the other templates, and a theme hit is cached
			// in DefaultDashboardColumnTemplate.
			return template ?? resourceProvider.GetResource(GridItemThemeKeys.DefaultDashboardColumnTemplate,
				() => DefaultDashboardColumnTemplate,
				x => DefaultDashboardColumnTemplate = x
			);
		}
	}
}
