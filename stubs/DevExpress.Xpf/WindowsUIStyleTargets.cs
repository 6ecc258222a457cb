// Stand-in for the outside WPF controls library (WindowsUI): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.WindowsUI {
	public partial class AnimationDirection {
	}
	public partial class AnimationSelector {
	}
	public partial class PageViewItem {
	}
	public partial class SlideView : global::System.Windows.DependencyObject {
		/// <summary>
		/// In this stub SlideView is a plain DependencyObject that only holds these
		/// attached-property fields, registered with no metadata, so each one starts at its type's
		/// default; the library's SlideView is an items control that lays out and shows its items.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty BackCommandProperty = global::System.Windows.DependencyProperty.RegisterAttached("BackCommand", typeof(global::System.Windows.Input.ICommand), typeof(SlideView));
		public static readonly global::System.Windows.DependencyProperty BackCommandParameterProperty = global::System.Windows.DependencyProperty.RegisterAttached("BackCommandParameter", typeof(object), typeof(SlideView));
		public static readonly global::System.Windows.DependencyProperty HeaderProperty = global::System.Windows.DependencyProperty.RegisterAttached("Header", typeof(object), typeof(SlideView));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("HeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(SlideView));
		public static readonly global::System.Windows.DependencyProperty ItemHeaderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemHeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(SlideView));
		public static readonly global::System.Windows.DependencyProperty ItemHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemHeaderTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(SlideView));
		public static readonly global::System.Windows.DependencyProperty ItemSpacingProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemSpacing", typeof(double), typeof(SlideView));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.RegisterAttached("Orientation", typeof(global::System.Windows.Controls.Orientation), typeof(SlideView));
		public static readonly global::System.Windows.DependencyProperty ShowBackButtonProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowBackButton", typeof(bool), typeof(SlideView));
		public static readonly global::System.Windows.DependencyProperty StickyHeadersProperty = global::System.Windows.DependencyProperty.RegisterAttached("StickyHeaders", typeof(bool), typeof(SlideView));
	}
	public partial class SlideViewItem : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.RegisterAttached("Command", typeof(global::System.Windows.Input.ICommand), typeof(SlideViewItem));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommandParameter", typeof(object), typeof(SlideViewItem));
		public static readonly global::System.Windows.DependencyProperty CommandTargetProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommandTarget", typeof(global::System.Windows.IInputElement), typeof(SlideViewItem));
		public static readonly global::System.Windows.DependencyProperty InteractiveHeaderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("InteractiveHeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(SlideViewItem));
		public static readonly global::System.Windows.DependencyProperty IsHeaderInteractiveProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsHeaderInteractive", typeof(bool), typeof(SlideViewItem));
	}
}
namespace DevExpress.Xpf.WindowsUI.Base {
	public partial class veHeaderedContentSelectorItem : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty HeaderProperty = global::System.Windows.DependencyProperty.RegisterAttached("Header", typeof(object), typeof(veHeaderedContentSelectorItem));
		public static readonly global::System.Windows.DependencyProperty HeaderStringFormatProperty = global::System.Windows.DependencyProperty.RegisterAttached("HeaderStringFormat", typeof(string), typeof(veHeaderedContentSelectorItem));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("HeaderTemplate", typeof(object), typeof(veHeaderedContentSelectorItem));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("HeaderTemplateSelector", typeof(object), typeof(veHeaderedContentSelectorItem));
	}
}
namespace DevExpress.Xpf.WindowsUI.Base.Internal.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.WindowsUI.Base.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.WindowsUI.Internal {
	public partial class ItemsPresenter : global::System.Windows.Controls.ContentPresenter {
	}
	public partial class PageHeadersLayoutType {
	}
	public partial class PageViewItemHeaderPresenter {
	}
	public partial class PageViewPanel {
	}
	public partial class PageViewStackPanel : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsScrollableProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsScrollable", typeof(bool), typeof(PageViewStackPanel));
		public static readonly global::System.Windows.DependencyProperty LayoutTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("LayoutType", typeof(global::DevExpress.Xpf.WindowsUI.Internal.PageHeadersLayoutType), typeof(PageViewStackPanel));
	}
	public partial class SlideViewHeaderPanel : global::System.Windows.Controls.Panel {
	}
	public partial class SlideViewItemHeader : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty InteractiveHeaderTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("InteractiveHeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(SlideViewItemHeader));
		public static readonly global::System.Windows.DependencyProperty IsHeaderInteractiveProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsHeaderInteractive", typeof(bool), typeof(SlideViewItemHeader));
		public static readonly global::System.Windows.DependencyProperty IsStickyProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsSticky", typeof(bool), typeof(SlideViewItemHeader));
	}
	public partial class StoryboardCollection {
	}
	public partial class ViewPresenter : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty AnimationDelayProperty = global::System.Windows.DependencyProperty.Register("AnimationDelay", typeof(global::System.TimeSpan), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty AnimationDirectionProperty = global::System.Windows.DependencyProperty.Register("AnimationDirection", typeof(global::DevExpress.Xpf.WindowsUI.AnimationDirection), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty AnimationSelectorProperty = global::System.Windows.DependencyProperty.Register("AnimationSelector", typeof(global::DevExpress.Xpf.WindowsUI.AnimationSelector), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty AnimationSpeedRatioProperty = global::System.Windows.DependencyProperty.Register("AnimationSpeedRatio", typeof(double), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty AnimationTypeProperty = global::System.Windows.DependencyProperty.Register("AnimationType", typeof(object), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ContentTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty DefaultStoryboardProperty = global::System.Windows.DependencyProperty.Register("DefaultStoryboard", typeof(global::System.Windows.Media.Animation.Storyboard), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty NewContentTranslateXProperty = global::System.Windows.DependencyProperty.Register("NewContentTranslateX", typeof(double), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty NewContentTranslateYProperty = global::System.Windows.DependencyProperty.Register("NewContentTranslateY", typeof(double), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty OldContentTranslateXProperty = global::System.Windows.DependencyProperty.Register("OldContentTranslateX", typeof(double), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty OldContentTranslateYProperty = global::System.Windows.DependencyProperty.Register("OldContentTranslateY", typeof(double), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty StoryboardProperty = global::System.Windows.DependencyProperty.Register("Storyboard", typeof(string), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty StoryboardNameProperty = global::System.Windows.DependencyProperty.Register("StoryboardName", typeof(string), typeof(ViewPresenter));
		public static readonly global::System.Windows.DependencyProperty StoryboardsProperty = global::System.Windows.DependencyProperty.Register("Storyboards", typeof(global::DevExpress.Xpf.WindowsUI.Internal.StoryboardCollection), typeof(ViewPresenter));
	}
}
namespace DevExpress.Xpf.WindowsUI.Navigation {
	public delegate void INavigationHandler(object sender, global::System.EventArgs e);
}
namespace DevExpress.Xpf.WindowsUI.UICustomization {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
