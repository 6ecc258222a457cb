// Stand-in for the outside WPF controls library (Charts): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Xpf.Charts {
	public partial class SeriesPointCollection {
	}
}
namespace DevExpress.Xpf.Charts.Native {
	public partial class ToolTipItem {
	}
}
namespace DevExpress.Xpf.Charts.RangeControlClient {
	public partial class RangeControlOptions {
	}
}
