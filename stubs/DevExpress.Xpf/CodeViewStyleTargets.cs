// Stand-in for the outside WPF controls library (CodeView): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.CodeView {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.CodeView.ViewModel {
	public partial class CommandBindingProvider {
	}
}
