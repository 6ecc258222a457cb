/*
 * Two template selectors for a map: one picks a layer template by layer type, the other a legend
 * template by legend type. Both do their theme lookups through the MapControl that the container
 * behavior is attached to, not through the container. As in the other dashboard selectors, a
 * template property that is set is returned directly. A template found in the theme is written
 * back into its property. Items lacking the provider interface, and types not listed, give null.
 */
using DevExpress.DashboardWpf.Internal;
using DevExpress.Xpf.Map;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Resources;
using DevExpress.Mvvm.UI.Interactivity;

namespace DevExpress.Xpf.Dashboard.Themes {
	/// <summary>
	/// Five layer types each map to one template property and one MapItemThemeKeys key; adding a
	/// layer type needs a new case, property and key together.
	/// </summary>
	public class MapLayerTemplateSelector : DashboardDataTemplateSelector<MapItemThemeKeyExtension, MapItemThemeKeys> {
		public DataTemplate DashboardsLayerTemplate { get; set; }
		public DataTemplate GeoPointLayerTemplate { get; set; }
		public DataTemplate ClusteredGeoPointLayerTemplate { get; set; }
		public DataTemplate BubbleLayerTemplate {get;set;}
		public DataTemplate PieLayerTemplate { get; set; }
		public override DataTemplate SelectTemplate(object item, DependencyObject container) {
			var mapLayerTypeProvider = item as IMapLayerTypeProvider;
			if(mapLayerTypeProvider == null)
				return null;
			// The container must be a Behavior whose AssociatedObject is a MapControl. Both casts
			// are direct, so any other container throws InvalidCastException rather than returning
			// null.
			var mapControl = (MapControl)((Behavior)container).AssociatedObject;
			var resourceProvider = GetResourceProvider(mapControl);
			switch(mapLayerTypeProvider.LayerType) {
				case MapLayerType.Dashboards:
					return resourceProvider.GetResource(MapItemThemeKeys.DashboardsLayerTemplate,
						() => DashboardsLayerTemplate,
						x => DashboardsLayerTemplate = x
					);
				case MapLayerType.GeoPoint:
					return resourceProvider.GetResource(MapItemThemeKeys.GeoPointLayerTemplate,
						() => GeoPointLayerTemplate,
						x => GeoPointLayerTemplate = x
					);
				case MapLayerType.ClusteredGeoPoint:
					return resourceProvider.GetResource(MapItemThemeKeys.ClusteredGeoPointLayerTemplate,
						() => ClusteredGeoPointLayerTemplate,
						x => ClusteredGeoPointLayerTemplate = x
					);
				case MapLayerType.Bubble:
					return resourceProvider.GetResource(MapItemThemeKeys.BubbleLayerTemplate,
						() => BubbleLayerTemplate,
						x => BubbleLayerTemplate = x
					);
				case MapLayerType.Pie:
					return resourceProvider.GetResource(MapItemThemeKeys.PieLayerTemplate,
						() => PieLayerTemplate,
						x => PieLayerTemplate = x
					);
				// Layer types with no case here get no template.
				default:
					return null;
			}
		}
	}
	/// <summary>
	/// Eight legend types map to templates. The keys come from the same MapItemThemeKeys set as the
	/// layer keys and end in LegendTemplate, while the property names leave out Legend.
	/// </summary>
	public class MapLegendTemplateSelector : DashboardDataTemplateSelector<MapItemThemeKeyExtension, MapItemThemeKeys> {
		public DataTemplate DashboardColorListTemplate { get; set; }
		public DataTemplate DashboardColorScaleTemplate { get; set; }
		public DataTemplate BubbleColorListTemplate { get; set; }
		public DataTemplate BubbleColorScaleTemplate { get; set; }
		public DataTemplate BubbleSizeTemplate { get; set; }
		public DataTemplate PieColorListTemplate { get; set; }
		public DataTemplate PieColorScaleTemplate { get; set; }
		public DataTemplate PieSizeTemplate { get; set; }
		public override DataTemplate SelectTemplate(object item, DependencyObject container) {
			var mapLegendTypeProvider = item as IMapLegendTypeProvider;
			if(mapLegendTypeProvider == null)
				return null;
			// Same container rule as the layer selector: a Behavior attached to a MapControl, or
			// an InvalidCastException.
			var mapControl = (MapControl)((Behavior)container).AssociatedObject;
			var resourceProvider = GetResourceProvider(mapControl);
			switch(mapLegendTypeProvider.LegendType) {
				case MapLegendType.DashboardColorList:
					return resourceProvider.GetResource(MapItemThemeKeys.DashboardColorListLegendTemplate,
						() => DashboardColorListTemplate,
						x => DashboardColorListTemplate = x
					);
				case MapLegendType.DashboardColorScale:
					return resourceProvider.GetResource(MapItemThemeKeys.DashboardColorScaleLegendTemplate,
						() => DashboardColorScaleTemplate,
						x => DashboardColorScaleTemplate = x
					);
				case MapLegendType.BubbleColorList:
					return resourceProvider.GetResource(MapItemThemeKeys.BubbleColorListLegendTemplate,
						() => BubbleColorListTemplate,
						x => BubbleColorListTemplate = x
					);
				case MapLegendType.BubbleColorScale:
					return resourceProvider.GetResource(MapItemThemeKeys.BubbleColorScaleLegendTemplate,
						() => BubbleColorScaleTemplate,
						x => BubbleColorScaleTemplate = x
					);
				case MapLegendType.BubbleSize:
					return resourceProvider.GetResource(MapItemThemeKeys.BubbleSizeLegendTemplate,
						() => BubbleSizeTemplate,
						x => BubbleSizeTemplate = x
					);
				case MapLegendType.PieColorList:
					return resourceProvider.GetResource(MapItemThemeKeys.PieColorListLegendTemplate,
						() => PieColorListTemplate,
						x => PieColorListTemplate = x
					);
				case MapLegendType.PieColorScale:
					return resourceProvider.GetResource(MapItemThemeKeys.PieColorScaleLegendTemplate,
						() => PieColorScaleTemplate,
						x => PieColorScaleTemplate = x
					);
				case MapLegendType.PieSize:
					return resourceProvider.GetResource(MapItemThemeKeys.PieSizeLegendTemplate,
						() => PieSizeTemplate,
						x => PieSizeTemplate = x
					);
				// Legend types with no case here get no template.
				default:
					return null;
			}
		}
	}
}
