// Stand-in for the outside WPF controls library (Scheduling): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Xpf.Scheduling.Visual {
	public partial class AppointmentControl : global::DevExpress.Xpf.Core.Native.Chrome {
	}
}
