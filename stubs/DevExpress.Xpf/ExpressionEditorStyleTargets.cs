// Stand-in for the outside WPF controls library (ExpressionEditor): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.ExpressionEditor {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.ExpressionEditor.Native {
	public partial class IntelliSenseRichEdit : global::DevExpress.Xpf.RichEdit.RichEditControl {
		public static readonly global::System.Windows.DependencyProperty PopupIsOpenProperty = global::System.Windows.DependencyProperty.Register("PopupIsOpen", typeof(bool), typeof(IntelliSenseRichEdit));
	}
}
