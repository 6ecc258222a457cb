// Stand-in for the outside WPF controls library (NavBar): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Xpf.NavBar {
	public partial class NavBarControl : global::System.Windows.Controls.Control {
		/// <summary>
		/// Every field here is registered with no PropertyMetadata, so each property only stores
		/// what a style sets. Its default is WPF's own: null for object and reference types, false
		/// for bool. No change callback, coercion or validation runs. In this stub, setting
		/// ActiveGroup, SelectedItem or View selects or redraws nothing, unlike the library's
		/// control, where those values change what is shown and selected.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActiveGroupProperty = global::System.Windows.DependencyProperty.Register("ActiveGroup", typeof(global::DevExpress.Xpf.NavBar.NavBarGroup), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty AllowSelectDisabledItemProperty = global::System.Windows.DependencyProperty.Register("AllowSelectDisabledItem", typeof(bool), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty AllowSelectItemProperty = global::System.Windows.DependencyProperty.Register("AllowSelectItem", typeof(bool), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty EachGroupHasSelectedItemProperty = global::System.Windows.DependencyProperty.Register("EachGroupHasSelectedItem", typeof(bool), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty GroupDescriptionProperty = global::System.Windows.DependencyProperty.Register("GroupDescription", typeof(string), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty ItemStyleProperty = global::System.Windows.DependencyProperty.Register("ItemStyle", typeof(object), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemTemplate", typeof(object), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ItemTemplateSelector", typeof(object), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ItemsSource", typeof(object), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty SelectedGroupProperty = global::System.Windows.DependencyProperty.Register("SelectedGroup", typeof(object), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(object), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty SelectedItemsProperty = global::System.Windows.DependencyProperty.Register("SelectedItems", typeof(global::System.Collections.IEnumerable), typeof(NavBarControl));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.Register("View", typeof(object), typeof(NavBarControl));
	}
	public partial class NavBarGroup : global::System.Windows.DependencyObject {
		/// <summary>
		/// These fields are registered with RegisterAttached, so a setter may put them on any
		/// DependencyObject, not only on a NavBarGroup. As on the control above, none carries
		/// metadata, so IsExpanded and IsVisible default to false and SelectedItemIndex to 0. In
		/// this stub a group is hidden until a style sets IsVisible, unlike the library, where a
		/// group is visible unless told otherwise. Setting IsExpanded or SelectedItem expands or
		/// selects nothing here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualFontSettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualFontSettings", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ActualGroupHeaderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualGroupHeaderTemplate", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualHeaderTemplateSelector", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ActualIsVisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualIsVisible", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ActualNavPaneGroupButtonTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualNavPaneGroupButtonTemplateSelector", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ActualNavPaneOverflowGroupTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualNavPaneOverflowGroupTemplateSelector", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ActualScrollModeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualScrollMode", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ActualVisualStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualVisualStyle", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty AnimateGroupExpansionProperty = global::System.Windows.DependencyProperty.RegisterAttached("AnimateGroupExpansion", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty CollapsedNavPaneItemsProperty = global::System.Windows.DependencyProperty.RegisterAttached("CollapsedNavPaneItems", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty CollapsedNavPaneItemsSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("CollapsedNavPaneItemsSource", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty CollapsedNavPaneItemsStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("CollapsedNavPaneItemsStyle", typeof(global::System.Windows.Style), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty CollapsedNavPaneItemsTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("CollapsedNavPaneItemsTemplate", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty CollapsedNavPaneItemsTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("CollapsedNavPaneItemsTemplateSelector", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty CollapsedNavPaneSelectedItemProperty = global::System.Windows.DependencyProperty.RegisterAttached("CollapsedNavPaneSelectedItem", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.RegisterAttached("Command", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommandParameter", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty CommandTargetProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommandTarget", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.RegisterAttached("Content", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ContentTemplate", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty DisplayModeProperty = global::System.Windows.DependencyProperty.RegisterAttached("DisplayMode", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty DisplaySourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("DisplaySource", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty FontSettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("FontSettings", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupHeaderTemplate", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty GroupScrollModeProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupScrollMode", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty HeaderProperty = global::System.Windows.DependencyProperty.RegisterAttached("Header", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("HeaderTemplate", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("HeaderTemplateSelector", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ImageSettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("ImageSettings", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ImageSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("ImageSource", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ImageSourceInNavPaneMenuProperty = global::System.Windows.DependencyProperty.RegisterAttached("ImageSourceInNavPaneMenu", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty IsActiveProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsActive", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty IsExpandedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsExpanded", typeof(bool), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty IsVisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsVisible", typeof(bool), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ItemDisplayModeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemDisplayMode", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ItemFontSettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemFontSettings", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ItemImageSettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemImageSettings", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ItemLayoutSettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemLayoutSettings", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ItemStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemStyle", typeof(global::System.Windows.Style), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemTemplate", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemTemplateSelector", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ItemVisualStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemVisualStyle", typeof(global::System.Windows.Style), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemsSource", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty LayoutSettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("LayoutSettings", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty NavBarProperty = global::System.Windows.DependencyProperty.RegisterAttached("NavBar", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty NavPaneGroupButtonTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("NavPaneGroupButtonTemplate", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty NavPaneGroupButtonTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("NavPaneGroupButtonTemplateSelector", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty NavPaneOverflowGroupTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("NavPaneOverflowGroupTemplate", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty NavPaneOverflowGroupTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("NavPaneOverflowGroupTemplateSelector", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty NavPaneShowModeProperty = global::System.Windows.DependencyProperty.RegisterAttached("NavPaneShowMode", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty NavigationPaneVisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("NavigationPaneVisible", typeof(bool), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty PeekFormTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("PeekFormTemplate", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty PeekFormTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("PeekFormTemplateSelector", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectedItem", typeof(global::DevExpress.Xpf.NavBar.NavBarItem), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty SelectedItemIndexProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectedItemIndex", typeof(int), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty TemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("Template", typeof(object), typeof(NavBarGroup));
		public static readonly global::System.Windows.DependencyProperty VisualStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("VisualStyle", typeof(global::System.Windows.Style), typeof(NavBarGroup));
	}
	public partial class NavBarItem {
	}
	public partial class NavBarViewKind {
	}
}
