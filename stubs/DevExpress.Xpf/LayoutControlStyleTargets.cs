// Stand-in for the outside WPF controls library (LayoutControl): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.LayoutControl {
	public partial class LayoutControlBase : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ItemSpaceProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemSpace", typeof(double), typeof(LayoutControlBase));
		public static readonly global::System.Windows.DependencyProperty PaddingProperty = global::System.Windows.DependencyProperty.RegisterAttached("Padding", typeof(object), typeof(LayoutControlBase));
	}
	public partial class TileGroupHeader {
	}
	public partial class TileLayoutControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AllowGroupHeaderEditingProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowGroupHeaderEditing", typeof(bool), typeof(TileLayoutControl));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupHeader", typeof(object), typeof(TileLayoutControl));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderSpaceProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupHeaderSpace", typeof(double), typeof(TileLayoutControl));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupHeaderStyle", typeof(global::System.Windows.Style), typeof(TileLayoutControl));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupHeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(TileLayoutControl));
		public static readonly global::System.Windows.DependencyProperty TileClickCommandProperty = global::System.Windows.DependencyProperty.RegisterAttached("TileClickCommand", typeof(global::System.Windows.Input.ICommand), typeof(TileLayoutControl));
	}
}
namespace DevExpress.Xpf.LayoutControl.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
