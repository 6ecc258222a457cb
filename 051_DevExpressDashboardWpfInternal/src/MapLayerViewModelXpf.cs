using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Windows.Media;
using DevExpress.DashboardCommon;
using DevExpress.Xpf.Map;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// One layer of the map item: what it draws and which of its items are selected. The layer
	/// type picks the layer's template.
	/// </summary>
	public abstract class MapLayerViewModelXpf : IMapLayerTypeProvider {
		protected MapLayerViewModelXpf(MapItemViewModelXpf owner) {
			Owner = owner;
		}
		public MapItemViewModelXpf Owner { get; private set; }
		public abstract MapLayerType LayerType { get; }
	}
	/// <summary>The shapes of the map (choropleth regions or the geo point maps' base map).</summary>
	public class DashboardsLayerViewModelXpf : MapLayerViewModelXpf {
		public DashboardsLayerViewModelXpf(MapItemViewModelXpf owner) : base(owner) { }
		public override MapLayerType LayerType { get { return MapLayerType.Dashboards; } }
		public virtual IList<MapItem> Items { get; set; }
		public ObservableCollection<object> SelectedItems { get; } = new ObservableCollection<object>();
		public virtual string ShapeTitlesPattern { get; set; }
		public virtual VisibilityMode ShapeTitlesVisibility { get; set; }
	}
	/// <summary>The bubbles of a bubble map, sized between the range stops up to BubbleMaxSize.</summary>
	public class BubbleLayerViewModelXpf : MapLayerViewModelXpf {
		public BubbleLayerViewModelXpf(MapItemViewModelXpf owner) : base(owner) { }
		public override MapLayerType LayerType { get { return MapLayerType.Bubble; } }
		public virtual IList<DashboardMapBubble> Bubbles { get; set; }
		public ObservableCollection<object> BubblesSelection { get; } = new ObservableCollection<object>();
		public virtual int BubbleMaxSize { get; set; }
		public virtual DoubleCollection BubbleRangeStops { get; set; }
	}
	/// <summary>The single points of a geo point map.</summary>
	public class GeoPointLayerViewModelXpf : MapLayerViewModelXpf {
		public GeoPointLayerViewModelXpf(MapItemViewModelXpf owner) : base(owner) { }
		public override MapLayerType LayerType { get { return MapLayerType.GeoPoint; } }
		public virtual IList<GeoPointDataXpf> GeoPoints { get; set; }
		public ObservableCollection<object> GeoPointSelection { get; } = new ObservableCollection<object>();
	}
	/// <summary>The points of a geo point map that stand for several points, sized by their count.</summary>
	public class ClusteredGeoPointLayerViewModelXpf : MapLayerViewModelXpf {
		public ClusteredGeoPointLayerViewModelXpf(MapItemViewModelXpf owner) : base(owner) { }
		public override MapLayerType LayerType { get { return MapLayerType.ClusteredGeoPoint; } }
		public virtual IList<GeoPointDataXpf> ClusteredGeoPoints { get; set; }
		public ObservableCollection<object> GeoPointClusteredSelection { get; } = new ObservableCollection<object>();
		public virtual int ClusteredGeoPointMaxSize { get; set; }
		public virtual DoubleCollection ClusteredGeoPointRangeStops { get; set; }
	}
	/// <summary>
	/// The pies of a pie map: their segments, and either weighted pies sized between the range
	/// stops or fixed-size pies (PieData); colours come by argument.
	/// </summary>
	public class PieLayerViewModelXpf : MapLayerViewModelXpf {
		public PieLayerViewModelXpf(MapItemViewModelXpf owner) : base(owner) { }
		public override MapLayerType LayerType { get { return MapLayerType.Pie; } }
		public virtual List<DashboardMapPieSegment> PieSegmentData { get; set; }
		public virtual IList<MapPie> PieData { get; set; }
		public ObservableCollection<object> PieSelection { get; } = new ObservableCollection<object>();
		public virtual bool WeightedPies { get; set; }
		public virtual DoubleCollection PieRangeStops { get; set; }
		public virtual ColorCollection PieColorizerColors { get; set; }
		public virtual ColorizerKeyItemCollection PieColorizerKeys { get; set; }
	}
}
