// Stand-in for the outside WPF controls library (NavBar): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.NavBar {
	public partial class CollapsedActiveGroup : global::System.Windows.Controls.Primitives.ToggleButton {
	}
	public partial class DisplayMode {
	}
	public partial class DisplaySource {
	}
	public partial class Element {
	}
	public partial class ExpandButtonMode {
	}
	public partial class FontSettings {
	}
	public partial class ImageSettings {
	}
	public partial class ItemForegroundWrapper : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty OwnerProperty = global::System.Windows.DependencyProperty.Register("Owner", typeof(object), typeof(ItemForegroundWrapper));
		public static readonly global::System.Windows.DependencyProperty OwnerForegroundProperty = global::System.Windows.DependencyProperty.Register("OwnerForeground", typeof(object), typeof(ItemForegroundWrapper));
	}
	public partial class LayoutSettings {
	}
	/// <summary>
	/// Takes plain EventArgs in this stub, unlike the library, where the navigation-bar handlers
	/// take their own event-argument classes; the other handler delegates in this file are the
	/// same.
	/// </summary>
	public delegate void NavBarActiveGroupChangedEventHandler(object sender, global::System.EventArgs e);
	public delegate void NavBarActiveGroupChangingEventHandler(object sender, global::System.EventArgs e);
	public partial class NavBarGroupItemsControl : global::System.Windows.Controls.ItemsControl {
		public static readonly global::System.Windows.DependencyProperty ItemsSourceCoreProperty = global::System.Windows.DependencyProperty.Register("ItemsSourceCore", typeof(object), typeof(NavBarGroupItemsControl));
		public static readonly global::System.Windows.DependencyProperty ShowViewBorderProperty = global::System.Windows.DependencyProperty.Register("ShowViewBorder", typeof(bool), typeof(NavBarGroupItemsControl));
		public static readonly global::System.Windows.DependencyProperty ViewKindProperty = global::System.Windows.DependencyProperty.Register("ViewKind", typeof(object), typeof(NavBarGroupItemsControl));
	}
	public delegate void NavBarItemSelectedEventHandler(object sender, global::System.EventArgs e);
	public delegate void NavBarItemSelectingEventHandler(object sender, global::System.EventArgs e);
	public partial class NavBarViewBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty AnimateGroupExpansionProperty = global::System.Windows.DependencyProperty.Register("AnimateGroupExpansion", typeof(global::System.Boolean), typeof(NavBarViewBase));
		/// <summary>
		/// DisplayMode is a class in this stub, unlike the library, which declares it as an enum.
		/// Because no metadata is given, this property and the group and item display-mode
		/// properties default to null here, not to an enum value.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty DisplayModeProperty = global::System.Windows.DependencyProperty.Register("DisplayMode", typeof(global::DevExpress.Xpf.NavBar.DisplayMode), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty FontSettingsProperty = global::System.Windows.DependencyProperty.Register("FontSettings", typeof(global::DevExpress.Xpf.NavBar.FontSettings), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupDisplayModeProperty = global::System.Windows.DependencyProperty.Register("GroupDisplayMode", typeof(global::DevExpress.Xpf.NavBar.DisplayMode), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupFontSettingsProperty = global::System.Windows.DependencyProperty.Register("GroupFontSettings", typeof(global::DevExpress.Xpf.NavBar.FontSettings), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupHeaderTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupImageSettingsProperty = global::System.Windows.DependencyProperty.Register("GroupImageSettings", typeof(global::DevExpress.Xpf.NavBar.ImageSettings), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupLayoutSettingsProperty = global::System.Windows.DependencyProperty.Register("GroupLayoutSettings", typeof(global::DevExpress.Xpf.NavBar.LayoutSettings), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupVisualStyleProperty = global::System.Windows.DependencyProperty.Register("GroupVisualStyle", typeof(global::System.Windows.Style), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("HeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("HeaderTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ImageSettingsProperty = global::System.Windows.DependencyProperty.Register("ImageSettings", typeof(global::DevExpress.Xpf.NavBar.ImageSettings), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemControlTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemControlTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemDisplayModeProperty = global::System.Windows.DependencyProperty.Register("ItemDisplayMode", typeof(global::DevExpress.Xpf.NavBar.DisplayMode), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemFontSettingsProperty = global::System.Windows.DependencyProperty.Register("ItemFontSettings", typeof(global::DevExpress.Xpf.NavBar.FontSettings), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemForegroundProperty = global::System.Windows.DependencyProperty.Register("ItemForeground", typeof(global::System.Windows.Media.Brush), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemImageSettingsProperty = global::System.Windows.DependencyProperty.Register("ItemImageSettings", typeof(global::DevExpress.Xpf.NavBar.ImageSettings), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemLayoutSettingsProperty = global::System.Windows.DependencyProperty.Register("ItemLayoutSettings", typeof(global::DevExpress.Xpf.NavBar.LayoutSettings), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemVisualStyleProperty = global::System.Windows.DependencyProperty.Register("ItemVisualStyle", typeof(global::System.Windows.Style), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemsPanelOrientationProperty = global::System.Windows.DependencyProperty.Register("ItemsPanelOrientation", typeof(global::System.Windows.Controls.Orientation), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemsPanelTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemsPanelTemplate", typeof(global::System.Windows.Controls.ItemsPanelTemplate), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty LayoutSettingsProperty = global::System.Windows.DependencyProperty.Register("LayoutSettings", typeof(global::DevExpress.Xpf.NavBar.LayoutSettings), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(global::System.Windows.Controls.Orientation), typeof(NavBarViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(global::System.Boolean), typeof(NavBarViewBase));
		public static readonly global::System.Windows.RoutedEvent ActiveGroupChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ActiveGroupChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.NavBar.NavBarActiveGroupChangedEventHandler), typeof(NavBarViewBase));
		public static readonly global::System.Windows.RoutedEvent ActiveGroupChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ActiveGroupChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.NavBar.NavBarActiveGroupChangingEventHandler), typeof(NavBarViewBase));
		public static readonly global::System.Windows.RoutedEvent ClickEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Click", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(NavBarViewBase));
		public static readonly global::System.Windows.RoutedEvent ItemSelectedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemSelected", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.NavBar.NavBarItemSelectedEventHandler), typeof(NavBarViewBase));
		public static readonly global::System.Windows.RoutedEvent ItemSelectingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemSelecting", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.NavBar.NavBarItemSelectingEventHandler), typeof(NavBarViewBase));
	}
	public partial class NavPaneContentPresenter : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ActualContentProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualContent", typeof(object), typeof(NavPaneContentPresenter));
	}
	public partial class NavPaneExpandButton {
	}
	public delegate void NavPaneExpandedChangedEventHandler(object sender, global::System.EventArgs e);
	public delegate void NavPaneExpandedChangingEventHandler(object sender, global::System.EventArgs e);
	public partial class NavPaneFlyoutControl {
	}
	public partial class NavPanePopup : global::System.Windows.Controls.Primitives.Popup {
		public static readonly global::System.Windows.DependencyProperty ActualParentProperty = global::System.Windows.DependencyProperty.Register("ActualParent", typeof(object), typeof(NavPanePopup));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(object), typeof(NavPanePopup));
	}
	public partial class NavPanePopupSizeGrip : global::System.Windows.Controls.Primitives.Thumb {
	}
	public partial class NavPanePopupWindowContent : global::System.Windows.Controls.ContentControl {
	}
	public partial class NavPanePopupWindowFrame : global::System.Windows.Controls.ContentControl {
	}
	public partial class NavigationPaneExpandInfoProvider : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsCompleteCollapsedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsCompleteCollapsed", typeof(bool), typeof(NavigationPaneExpandInfoProvider));
	}
	public partial class NavigationPaneView : global::DevExpress.Xpf.NavBar.NavBarViewBase {
		public static readonly global::System.Windows.DependencyProperty ActiveGroupCollapsedNavPaneSelectedItemProperty = global::System.Windows.DependencyProperty.Register("ActiveGroupCollapsedNavPaneSelectedItem", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ActiveGroupMinHeightProperty = global::System.Windows.DependencyProperty.Register("ActiveGroupMinHeight", typeof(double), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ActualMaxVisibleGroupCountProperty = global::System.Windows.DependencyProperty.Register("ActualMaxVisibleGroupCount", typeof(int), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty CollapsedActiveGroupControlTemplateProperty = global::System.Windows.DependencyProperty.Register("CollapsedActiveGroupControlTemplate", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty CollapsedTemplateProperty = global::System.Windows.DependencyProperty.Register("CollapsedTemplate", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(global::DevExpress.Xpf.NavBar.NavigationPaneViewContent), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty EachCollapsedGroupHasSelectedItemProperty = global::System.Windows.DependencyProperty.Register("EachCollapsedGroupHasSelectedItem", typeof(bool), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ElementProperty = global::System.Windows.DependencyProperty.Register("Element", typeof(global::DevExpress.Xpf.NavBar.Element), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ExpandButtonModeProperty = global::System.Windows.DependencyProperty.Register("ExpandButtonMode", typeof(global::DevExpress.Xpf.NavBar.ExpandButtonMode), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ExpandedTemplateProperty = global::System.Windows.DependencyProperty.Register("ExpandedTemplate", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ExpandedWidthProperty = global::System.Windows.DependencyProperty.Register("ExpandedWidth", typeof(double), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty GroupButtonControlTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupButtonControlTemplate", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty GroupButtonTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupButtonTemplate", typeof(object), typeof(NavigationPaneView));
		/// <summary>
		/// Typed object in this stub, unlike the library, where a template-selector property is
		/// typed DataTemplateSelector. Here any value passes the property's type check, and the
		/// same holds for the overflow-group selector.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty GroupButtonTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GroupButtonTemplateSelector", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty IsExpandButtonVisibleProperty = global::System.Windows.DependencyProperty.Register("IsExpandButtonVisible", typeof(bool), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty IsExpandedProperty = global::System.Windows.DependencyProperty.Register("IsExpanded", typeof(bool), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty IsOverflowPanelVisibleProperty = global::System.Windows.DependencyProperty.Register("IsOverflowPanelVisible", typeof(bool), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty IsPopupOpenProperty = global::System.Windows.DependencyProperty.Register("IsPopupOpen", typeof(bool), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty IsSplitterVisibleProperty = global::System.Windows.DependencyProperty.Register("IsSplitterVisible", typeof(bool), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ItemVisualStyleInPopupProperty = global::System.Windows.DependencyProperty.Register("ItemVisualStyleInPopup", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ItemsControlGroupCountProperty = global::System.Windows.DependencyProperty.Register("ItemsControlGroupCount", typeof(int), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty ItemsControlGroupsProperty = global::System.Windows.DependencyProperty.Register("ItemsControlGroups", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty MaxPopupWidthProperty = global::System.Windows.DependencyProperty.Register("MaxPopupWidth", typeof(double), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty MaxVisibleGroupCountProperty = global::System.Windows.DependencyProperty.Register("MaxVisibleGroupCount", typeof(int), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty OverflowGroupControlTemplateProperty = global::System.Windows.DependencyProperty.Register("OverflowGroupControlTemplate", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty OverflowGroupTemplateProperty = global::System.Windows.DependencyProperty.Register("OverflowGroupTemplate", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty OverflowGroupTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("OverflowGroupTemplateSelector", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty OverflowPanelGroupsProperty = global::System.Windows.DependencyProperty.Register("OverflowPanelGroups", typeof(object), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty PeekFormHideDelayProperty = global::System.Windows.DependencyProperty.Register("PeekFormHideDelay", typeof(int), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty PeekFormShowDelayProperty = global::System.Windows.DependencyProperty.Register("PeekFormShowDelay", typeof(int), typeof(NavigationPaneView));
		public static readonly global::System.Windows.DependencyProperty PeekFormShowModeProperty = global::System.Windows.DependencyProperty.Register("PeekFormShowMode", typeof(global::DevExpress.Xpf.NavBar.PeekFormShowMode), typeof(NavigationPaneView));
		public static readonly global::System.Windows.RoutedEvent NavPaneExpandedChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("NavPaneExpandedChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.NavBar.NavPaneExpandedChangedEventHandler), typeof(NavigationPaneView));
		public static readonly global::System.Windows.RoutedEvent NavPaneExpandedChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("NavPaneExpandedChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.NavBar.NavPaneExpandedChangingEventHandler), typeof(NavigationPaneView));
	}
	public partial class NavigationPaneViewContent {
	}
	public partial class PeekFormShowMode {
	}
	/// <summary>
	/// An enum with no members in this stub, unlike the library, where the scroll mode has named
	/// values; here only the zero value exists.
	/// </summary>
	public enum ScrollMode { }
	public partial class ShowMode {
	}
}
namespace DevExpress.Xpf.NavBar.Platform {
	public partial class XPFDockPanel : global::System.Windows.Controls.DockPanel {
	}
}
