// Stand-in for the outside WPF controls library (Map): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Xpf.Map {
	public partial class CoordPointCollection {
	}
	public partial class ImageLayer : global::DevExpress.Xpf.Map.LayerBase {
		public static readonly global::System.Windows.DependencyProperty DataProviderProperty = global::System.Windows.DependencyProperty.Register("DataProvider", typeof(object), typeof(ImageLayer));
	}
	public partial class InformationDataProviderBase {
	}
	public partial class InformationLayer : global::DevExpress.Xpf.Map.VectorLayerBase {
		public static readonly global::System.Windows.DependencyProperty DataProviderProperty = global::System.Windows.DependencyProperty.Register("DataProvider", typeof(global::DevExpress.Xpf.Map.InformationDataProviderBase), typeof(InformationLayer));
	}
	public partial class LayerCollection {
	}
	public partial class LegendAlignment {
	}
	public partial class LegendCollection {
	}
	public partial class MapDataAdapterBase {
	}
	public partial class MapDataProviderBase {
	}
}
