// Stand-in for the outside WPF controls library (Navigation): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Xpf.Navigation {
	public partial class TileBar : global::DevExpress.Xpf.WindowsUI.Base.veSelector {
		public static readonly global::System.Windows.DependencyProperty AllowItemSelectionProperty = global::System.Windows.DependencyProperty.Register("AllowItemSelection", typeof(bool), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty FlyoutShowDirectionProperty = global::System.Windows.DependencyProperty.Register("FlyoutShowDirection", typeof(object), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty FlyoutShowModeProperty = global::System.Windows.DependencyProperty.Register("FlyoutShowMode", typeof(object), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderProperty = global::System.Windows.DependencyProperty.Register("GroupHeader", typeof(object), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderSpacingProperty = global::System.Windows.DependencyProperty.Register("GroupHeaderSpacing", typeof(double), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("GroupHeaderStyle", typeof(object), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupHeaderTemplate", typeof(object), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty ItemColorModeProperty = global::System.Windows.DependencyProperty.Register("ItemColorMode", typeof(object), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty ItemSpacingProperty = global::System.Windows.DependencyProperty.Register("ItemSpacing", typeof(double), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(object), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty ShowGroupHeadersProperty = global::System.Windows.DependencyProperty.Register("ShowGroupHeaders", typeof(bool), typeof(TileBar));
		public static readonly global::System.Windows.DependencyProperty ShowItemShadowProperty = global::System.Windows.DependencyProperty.Register("ShowItemShadow", typeof(bool), typeof(TileBar));
	}
}
