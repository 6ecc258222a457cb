// Stand-in for the outside WPF controls library (TreeMap): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.TreeMap {
	public partial class ToolTipOptions {
	}
	public partial class TreeMapDataAdapterBase {
	}
	public partial class TreeMapStyle {
	}
}
