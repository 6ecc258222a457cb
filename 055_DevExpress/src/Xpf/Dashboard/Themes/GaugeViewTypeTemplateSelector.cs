/*
 * Picks the data template for a gauge from its view type. Each of the seven view types maps to one
 * template property and one GaugeItemThemeKeys key. A property that is already set is returned as
 * it is. Otherwise the template is found in the theme through the container element and stored in
 * that property. Items that do not implement IGaugeViewTypeProvider, and view types not listed,
 * get null.
 */
using System.Windows;
using System.Windows.Controls;
using DevExpress.DashboardWpf.Internal;

namespace DevExpress.Xpf.Dashboard.Themes {
	public class GaugeViewTypeTemplateSelector : DashboardDataTemplateSelector<GaugeItemThemeKeyExtension, GaugeItemThemeKeys> {
		/// <summary>
		/// Each template property also serves as a cache: if left unset, it is filled by the first
		/// successful theme lookup and reused for later selections.
		/// </summary>
		public DataTemplate CircularFullTemplate { get; set; }
		public DataTemplate CircularHalfTemplate { get; set; }
		public DataTemplate CircularQuarterRightTemplate { get; set; }
		public DataTemplate CircularQuarterLeftTemplate { get; set; }
		public DataTemplate CircularThreeFourthTemplate { get; set; }
		public DataTemplate LinearHorizontalTemplate { get; set; }
		public DataTemplate LinearVerticalTemplate { get; set; }
		public override DataTemplate SelectTemplate(object item, DependencyObject container) {
			var viewTypeProvider = item as IGaugeViewTypeProvider;
			if(viewTypeProvider == null)
				return null;
			// If the container is not a FrameworkElement, the provider holds null, so only
			// templates already set on this selector can be returned.
			var resourceProvider = GetResourceProvider(container as FrameworkElement);
			switch(viewTypeProvider.ViewType) {
				case GaugeViewType.CircularFull:
					return resourceProvider.GetResource(GaugeItemThemeKeys.ViewTypeCircularFullTemplate,
						() => CircularFullTemplate,
						x => CircularFullTemplate = x
					);
				case GaugeViewType.CircularHalf:
					return resourceProvider.GetResource(GaugeItemThemeKeys.ViewTypeCircularHalfTemplate,
						() => CircularHalfTemplate,
						x => CircularHalfTemplate = x
					);
				case GaugeViewType.CircularQuarterLeft:
					return resourceProvider.GetResource(GaugeItemThemeKeys.ViewTypeCircularQuarterLeftTemplate,
						() => CircularQuarterLeftTemplate,
						x => CircularQuarterLeftTemplate = x
					);
				case GaugeViewType.CircularQuarterRight:
					return resourceProvider.GetResource(GaugeItemThemeKeys.ViewTypeCircularQuarterRightTemplate,
						() => CircularQuarterRightTemplate,
						x => CircularQuarterRightTemplate = x
					);
				case GaugeViewType.CircularThreeFourth:
					return resourceProvider.GetResource(GaugeItemThemeKeys.ViewTypeCircularThreeFourthTemplate,
						() => CircularThreeFourthTemplate,
						x => CircularThreeFourthTemplate = x
					);
				case GaugeViewType.LinearHorizontal:
					return resourceProvider.GetResource(GaugeItemThemeKeys.ViewTypeLinearHorizontalTemplate,
						() => LinearHorizontalTemplate,
						x => LinearHorizontalTemplate = x
					);
				case GaugeViewType.LinearVertical:
					return resourceProvider.GetResource(GaugeItemThemeKeys.ViewTypeLinearVerticalTemplate,
						() => LinearVerticalTemplate,
						x => LinearVerticalTemplate = x
					);
				// A view type added to GaugeViewType needs its own case, property and key here;
				// without them it gets no template.
				default:
					return null;
			}
		}
	}
}
