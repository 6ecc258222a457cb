// Stand-in for the outside WPF controls library (Ribbon): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Ribbon {
	public partial class ApplicationMenuBarControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ActualBorderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualBorderTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(ApplicationMenuBarControl));
		public static readonly global::System.Windows.DependencyProperty ActualRightPaneWidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualRightPaneWidth", typeof(global::System.Double), typeof(ApplicationMenuBarControl));
		public static readonly global::System.Windows.DependencyProperty BorderTemplateForOffice2007StyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("BorderTemplateForOffice2007Style", typeof(global::System.Windows.Controls.ControlTemplate), typeof(ApplicationMenuBarControl));
		public static readonly global::System.Windows.DependencyProperty BorderTemplateForOffice2010StyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("BorderTemplateForOffice2010Style", typeof(global::System.Windows.Controls.ControlTemplate), typeof(ApplicationMenuBarControl));
		/// <summary>
		/// In this stub RibbonStyle is an empty class, so this attached property defaults to null
		/// and accepts any RibbonStyle instance. In DevExpress, RibbonStyle is an enum, so the real
		/// property always holds one of its members and can never be null.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty RibbonStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("RibbonStyle", typeof(global::DevExpress.Xpf.Ribbon.RibbonStyle), typeof(ApplicationMenuBarControl));
		public static readonly global::System.Windows.DependencyProperty RightPaneWidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("RightPaneWidth", typeof(global::System.Double), typeof(ApplicationMenuBarControl));
	}
	public partial class ApplicationMenuContentControl : global::System.Windows.Controls.ContentControl {
	}
	public partial class ApplicationMenuPopupBorderControl : global::DevExpress.Xpf.Core.PopupBorderControl {
	}
	public partial class BackstageButtonItem : global::DevExpress.Xpf.Ribbon.BackstageItem {
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(global::System.Windows.Input.ICommand), typeof(BackstageButtonItem));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.Register("CommandParameter", typeof(global::System.Object), typeof(BackstageButtonItem));
		public static readonly global::System.Windows.DependencyProperty CommandTargetProperty = global::System.Windows.DependencyProperty.Register("CommandTarget", typeof(global::System.Windows.IInputElement), typeof(BackstageButtonItem));
		public static readonly global::System.Windows.DependencyProperty GlyphProperty = global::System.Windows.DependencyProperty.Register("Glyph", typeof(global::System.Windows.Media.ImageSource), typeof(BackstageButtonItem));
		public static readonly global::System.Windows.DependencyProperty GlyphContainerStyleProperty = global::System.Windows.DependencyProperty.Register("GlyphContainerStyle", typeof(global::System.Windows.Style), typeof(BackstageButtonItem));
		public static readonly global::System.Windows.DependencyProperty GlyphStyleProperty = global::System.Windows.DependencyProperty.Register("GlyphStyle", typeof(global::System.Windows.Style), typeof(BackstageButtonItem));
		public static readonly global::System.Windows.DependencyProperty KeyGestureProperty = global::System.Windows.DependencyProperty.Register("KeyGesture", typeof(global::System.Windows.Input.KeyGesture), typeof(BackstageButtonItem));
	}
	public partial class BackstageItem : global::DevExpress.Xpf.Ribbon.BackstageItemBase {
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(global::System.Object), typeof(BackstageItem));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(BackstageItem));
		public static readonly global::System.Windows.DependencyProperty KeyTipProperty = global::System.Windows.DependencyProperty.Register("KeyTip", typeof(global::System.String), typeof(BackstageItem));
		/// <summary>
		/// This stub types the property with the empty RibbonStyle class, so it defaults to null.
		/// In DevExpress it carries a value of the RibbonStyle enum instead.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty RibbonStyleProperty = global::System.Windows.DependencyProperty.Register("RibbonStyle", typeof(global::DevExpress.Xpf.Ribbon.RibbonStyle), typeof(BackstageItem));
	}
	public partial class BackstageItemBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ActualIsEnabledProperty = global::System.Windows.DependencyProperty.Register("ActualIsEnabled", typeof(global::System.Boolean), typeof(BackstageItemBase));
		public static readonly global::System.Windows.DependencyProperty ActualIsFocusedProperty = global::System.Windows.DependencyProperty.Register("ActualIsFocused", typeof(global::System.Boolean), typeof(BackstageItemBase));
		public static readonly global::System.Windows.DependencyProperty ActualTextStyleProperty = global::System.Windows.DependencyProperty.Register("ActualTextStyle", typeof(global::System.Windows.Style), typeof(BackstageItemBase));
		public static readonly global::System.Windows.DependencyProperty BackstageProperty = global::System.Windows.DependencyProperty.Register("Backstage", typeof(global::DevExpress.Xpf.Ribbon.BackstageViewControl), typeof(BackstageItemBase));
		public static readonly global::System.Windows.DependencyProperty BorderStyleProperty = global::System.Windows.DependencyProperty.Register("BorderStyle", typeof(global::System.Windows.Style), typeof(BackstageItemBase));
		public static readonly global::System.Windows.DependencyProperty ContentStyleProperty = global::System.Windows.DependencyProperty.Register("ContentStyle", typeof(global::System.Windows.Style), typeof(BackstageItemBase));
		public static readonly global::System.Windows.DependencyProperty HoverTextStyleProperty = global::System.Windows.DependencyProperty.Register("HoverTextStyle", typeof(global::System.Windows.Style), typeof(BackstageItemBase));
		public static readonly global::System.Windows.DependencyProperty MergeOrderProperty = global::System.Windows.DependencyProperty.Register("MergeOrder", typeof(global::System.Int32), typeof(BackstageItemBase));
		public static readonly global::System.Windows.DependencyProperty MergeTypeProperty = global::System.Windows.DependencyProperty.Register("MergeType", typeof(global::DevExpress.Xpf.Bars.BarItemMergeType), typeof(BackstageItemBase));
		public static readonly global::System.Windows.DependencyProperty NormalTextStyleProperty = global::System.Windows.DependencyProperty.Register("NormalTextStyle", typeof(global::System.Windows.Style), typeof(BackstageItemBase));
	}
	public partial class BackstageViewControl {
	}
	public partial class RibbonHeaderVisibility {
	}
	public partial class RibbonMenuIconStyle {
	}
	public partial class RibbonMinimizationButtonVisibility {
	}
	public partial class RibbonPageCategoryBase {
	}
	public partial class RibbonPageCategoryCaptionAlignment {
	}
	public partial class RibbonQuickAccessToolbarShowMode {
	}
	public partial class RibbonStyle {
	}
	public partial class RibbonTitleBarVisibility {
	}
	public delegate void RoutedValueChangedEventHandler<T>(object sender, global::System.EventArgs e);
	public partial class SelectedPageOnMerging {
	}
}
namespace DevExpress.Xpf.Ribbon.Internal {
	public partial class RibbonItemCollection {
	}
	public partial class SelfCategoriesCollection {
	}
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
