// Stand-in for the outside WPF map control (DevExpress.Xpf.Map): a map with layers and legends and geographic points. No rendering.
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.Map {
    /// <summary>A point on a map, in whatever coordinates the map uses.</summary>
    public abstract class CoordPoint { }
    public class GeoPoint : CoordPoint {
        public GeoPoint() { }
        public GeoPoint(double latitude, double longitude) { Latitude = latitude; Longitude = longitude; }
        public double Latitude { get; set; }
        public double Longitude { get; set; }
        public override string ToString() { return string.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}, {1}", Latitude, Longitude); }
    }
    public abstract partial class LayerBase : Control { }
    public partial class VectorLayer : LayerBase {
        readonly ObservableCollection<object> items = new ObservableCollection<object>();
        public ObservableCollection<object> Items { get { return items; } }
    }
    public abstract partial class MapLegendBase : Control { }
    public abstract partial class ItemsLayerLegend : MapLegendBase {
        public LayerBase Layer { get; set; }
    }
    public class ColorListLegend : ItemsLayerLegend { }
    /// <summary>One entry of a legend: the value it stands for and its text.</summary>
    public class MapLegendItemBase {
        public MapLegendItemBase(MapLegendBase legend, object value, string text) { Legend = legend; Value = value; Text = text; }
        public MapLegendBase Legend { get; private set; }
        public object Value { get; private set; }
        public string Text { get; private set; }
    }
    public partial class MapControl : Control {
        readonly ObservableCollection<LayerBase> layers = new ObservableCollection<LayerBase>();
        readonly ObservableCollection<MapLegendBase> legends = new ObservableCollection<MapLegendBase>();
        public ObservableCollection<LayerBase> Layers { get { return layers; } }
        public ObservableCollection<MapLegendBase> Legends { get { return legends; } }
        public GeoPoint CenterPoint { get; set; }
        public double ZoomLevel { get; set; } = 1;
    }
}
