// Stand-in for the outside WPF controls library (Mvvm): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Mvvm {
	public partial class IMessageBoxService {
	}
	public enum MessageResult { }
	public partial class UICommand {
	}
}
namespace DevExpress.Mvvm.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Mvvm.UI {
	public partial class IDocumentOwner {
	}
	public partial class ViewModelExtensions : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DocumentOwnerProperty = global::System.Windows.DependencyProperty.RegisterAttached("DocumentOwner", typeof(global::DevExpress.Mvvm.UI.IDocumentOwner), typeof(ViewModelExtensions));
		public static readonly global::System.Windows.DependencyProperty DocumentTitleProperty = global::System.Windows.DependencyProperty.RegisterAttached("DocumentTitle", typeof(object), typeof(ViewModelExtensions));
		public static readonly global::System.Windows.DependencyProperty ParameterProperty = global::System.Windows.DependencyProperty.RegisterAttached("Parameter", typeof(object), typeof(ViewModelExtensions));
		public static readonly global::System.Windows.DependencyProperty ParentViewModelProperty = global::System.Windows.DependencyProperty.RegisterAttached("ParentViewModel", typeof(object), typeof(ViewModelExtensions));
	}
}
namespace DevExpress.Mvvm.UI.Interactivity {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Mvvm {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Mvvm.UI {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Mvvm.UI.Interactivity {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
