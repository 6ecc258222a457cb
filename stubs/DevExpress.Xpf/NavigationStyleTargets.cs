// Stand-in for the outside WPF controls library (Navigation): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Navigation {
	public partial class FlyoutShowDirection {
	}
	public partial class FlyoutShowMode {
	}
	public partial class TileBase : global::System.Windows.DependencyObject {
		/// <summary>
		/// Every field here is registered as attached with no metadata, so each defaults to null
		/// and nothing reacts when a style sets it. In the real library, the tile control uses
		/// these values to lay out and draw its content and glyph.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualTileContentProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualTileContent", typeof(object), typeof(TileBase));
		public static readonly global::System.Windows.DependencyProperty ActualTileContentTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualTileContentTemplate", typeof(object), typeof(TileBase));
		public static readonly global::System.Windows.DependencyProperty ActualTileContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualTileContentTemplateSelector", typeof(object), typeof(TileBase));
		public static readonly global::System.Windows.DependencyProperty HorizontalTileGlyphAlignmentProperty = global::System.Windows.DependencyProperty.RegisterAttached("HorizontalTileGlyphAlignment", typeof(object), typeof(TileBase));
		public static readonly global::System.Windows.DependencyProperty SizeProperty = global::System.Windows.DependencyProperty.RegisterAttached("Size", typeof(global::DevExpress.Xpf.Navigation.TileSize), typeof(TileBase));
		public static readonly global::System.Windows.DependencyProperty TileGlyphProperty = global::System.Windows.DependencyProperty.RegisterAttached("TileGlyph", typeof(object), typeof(TileBase));
		public static readonly global::System.Windows.DependencyProperty VerticalTileGlyphAlignmentProperty = global::System.Windows.DependencyProperty.RegisterAttached("VerticalTileGlyphAlignment", typeof(object), typeof(TileBase));
	}
	public partial class TileColorMode {
	}
	public partial class TileSelectorItem : global::DevExpress.Xpf.Navigation.TileBase {
		/// <summary>
		/// With no metadata or callbacks, the bool flags start false and a Command that is set is
		/// only stored and never run. The real item acts on these values.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowGlyphThemingProperty = global::System.Windows.DependencyProperty.Register("AllowGlyphTheming", typeof(bool), typeof(TileSelectorItem));
		public static readonly global::System.Windows.DependencyProperty ColorModeProperty = global::System.Windows.DependencyProperty.Register("ColorMode", typeof(global::DevExpress.Xpf.Navigation.TileColorMode), typeof(TileSelectorItem));
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(object), typeof(TileSelectorItem));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.Register("CommandParameter", typeof(object), typeof(TileSelectorItem));
		public static readonly global::System.Windows.DependencyProperty CommandTargetProperty = global::System.Windows.DependencyProperty.Register("CommandTarget", typeof(object), typeof(TileSelectorItem));
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(bool), typeof(TileSelectorItem));
		public static readonly global::System.Windows.DependencyProperty SelectionPaddingProperty = global::System.Windows.DependencyProperty.Register("SelectionPadding", typeof(object), typeof(TileSelectorItem));
		public static readonly global::System.Windows.DependencyProperty ShowFlyoutButtonProperty = global::System.Windows.DependencyProperty.Register("ShowFlyoutButton", typeof(bool), typeof(TileSelectorItem));
	}
	public partial class TileSize {
	}
}
namespace DevExpress.Xpf.Navigation.Internal {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
