// Stand-in for the outside WPF controls library (Docking): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Docking {
	public partial class ActivateOnFocusing {
	}
	public partial class Appearance {
	}
	public partial class AutoHideExpandState {
	}
	public partial class AutoHideGroup : global::DevExpress.Xpf.Docking.LayoutGroup {
		/// <summary>
		/// These are registered without metadata, so each defaults to its type's default value and
		/// has no change callback. Setting them here changes nothing, unlike the library's
		/// AutoHideGroup, where they drive how auto-hidden panels slide out and size.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AutoHideSizeProperty = global::System.Windows.DependencyProperty.Register("AutoHideSize", typeof(global::System.Windows.Size), typeof(AutoHideGroup));
		public static readonly global::System.Windows.DependencyProperty AutoHideSpeedProperty = global::System.Windows.DependencyProperty.Register("AutoHideSpeed", typeof(object), typeof(AutoHideGroup));
		/// <summary>
		/// AutoHideType is an empty class in this stub, unlike the library, where it is an enum. A
		/// style that sets this property to a named value such as Left therefore has no enum member
		/// for XAML to convert to.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AutoHideTypeProperty = global::System.Windows.DependencyProperty.Register("AutoHideType", typeof(global::DevExpress.Xpf.Docking.AutoHideType), typeof(AutoHideGroup));
		public static readonly global::System.Windows.DependencyProperty DockTypeProperty = global::System.Windows.DependencyProperty.Register("DockType", typeof(global::System.Windows.Controls.Dock), typeof(AutoHideGroup));
		public static readonly global::System.Windows.DependencyProperty IsAutoHideCenterProperty = global::System.Windows.DependencyProperty.Register("IsAutoHideCenter", typeof(object), typeof(AutoHideGroup));
		public static readonly global::System.Windows.DependencyProperty SizeToContentProperty = global::System.Windows.DependencyProperty.Register("SizeToContent", typeof(global::System.Windows.SizeToContent), typeof(AutoHideGroup));
	}
	public partial class AutoHideType {
	}
	public partial class AutoScrollOnOverflow {
	}
	public partial class BarMDIButtonItem : global::DevExpress.Xpf.Bars.BarButtonItem {
	}
	public partial class BarMDIButtonItemLink {
	}
	public partial class CaptionAlignMode {
	}
	public partial class CaptionLocation {
	}
	public partial class ClosePageButtonShowMode {
	}
	public partial class ClosingBehavior {
	}
	public partial class ContentItem : global::DevExpress.Xpf.Docking.BaseLayoutItem {
		/// <summary>
		/// As with every property in this file, these carry no metadata or callbacks. Assigning
		/// Content or ContentTemplate stores the value and shows nothing, unlike the library's
		/// ContentItem, which presents that content inside the docked panel.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActivateOnFocusingProperty = global::System.Windows.DependencyProperty.Register("ActivateOnFocusing", typeof(global::DevExpress.Xpf.Docking.ActivateOnFocusing), typeof(ContentItem));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(ContentItem));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(object), typeof(ContentItem));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ContentTemplateSelector", typeof(object), typeof(ContentItem));
		public static readonly global::System.Windows.DependencyProperty FocusContentOnActivatingProperty = global::System.Windows.DependencyProperty.Register("FocusContentOnActivating", typeof(bool), typeof(ContentItem));
		public static readonly global::System.Windows.DependencyProperty IsDataBoundProperty = global::System.Windows.DependencyProperty.Register("IsDataBound", typeof(bool), typeof(ContentItem));
	}
	public partial class DefinitionsHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DefinitionProperty = global::System.Windows.DependencyProperty.RegisterAttached("Definition", typeof(object), typeof(DefinitionsHelper));
	}
	public partial class DockControllerHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// ClosingBehavior is an empty class here, unlike the library, where it is an enum. So the
		/// attached property can hold only null or an instance of that class, and no named closing
		/// mode.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ClosingBehaviorProperty = global::System.Windows.DependencyProperty.RegisterAttached("ClosingBehavior", typeof(global::DevExpress.Xpf.Docking.ClosingBehavior), typeof(DockControllerHelper));
	}
	public partial class DockItemState {
	}
	public partial class DockLayoutManagerThemeDependentValuesProvider : global::System.Windows.FrameworkElement {
		public static readonly global::System.Windows.DependencyProperty Win32ResourcePathProperty = global::System.Windows.DependencyProperty.Register("Win32ResourcePath", typeof(object), typeof(DockLayoutManagerThemeDependentValuesProvider));
	}
	public partial class DocumentGroup : global::System.Windows.Controls.Control {
	}
	public partial class DocumentPanel : global::DevExpress.Xpf.Docking.LayoutPanel {
		public static readonly global::System.Windows.DependencyProperty EnableMouseHoverWhenInactiveProperty = global::System.Windows.DependencyProperty.Register("EnableMouseHoverWhenInactive", typeof(bool), typeof(DocumentPanel));
		public static readonly global::System.Windows.DependencyProperty MDILocationProperty = global::System.Windows.DependencyProperty.Register("MDILocation", typeof(object), typeof(DocumentPanel));
		public static readonly global::System.Windows.DependencyProperty MDIMergeStyleProperty = global::System.Windows.DependencyProperty.Register("MDIMergeStyle", typeof(global::DevExpress.Xpf.Bars.MDIMergeStyle), typeof(DocumentPanel));
		public static readonly global::System.Windows.DependencyProperty MDISizeProperty = global::System.Windows.DependencyProperty.Register("MDISize", typeof(object), typeof(DocumentPanel));
		/// <summary>
		/// MDIState is an empty class here rather than the library's enum, so this property cannot
		/// take the normal, minimized or maximized states a style might name. Setting it moves or
		/// resizes nothing.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty MDIStateProperty = global::System.Windows.DependencyProperty.Register("MDIState", typeof(global::DevExpress.Xpf.Docking.MDIState), typeof(DocumentPanel));
		public static readonly global::System.Windows.DependencyProperty RestoreBoundsProperty = global::System.Windows.DependencyProperty.Register("RestoreBounds", typeof(object), typeof(DocumentPanel));
	}
	public partial class FixedItem : global::DevExpress.Xpf.Docking.BaseLayoutItem {
	}
	public partial class FloatGroup : global::DevExpress.Xpf.Docking.LayoutGroup {
	}
	public partial class FloatGroupBorderStyle {
	}
	public partial class FloatState {
	}
	public partial class GroupBorderStyle {
	}
	public partial class ILayoutAdapter {
	}
	public partial class LabelItem : global::DevExpress.Xpf.Docking.FixedItem {
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(LabelItem));
		public static readonly global::System.Windows.DependencyProperty ContentHorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("ContentHorizontalAlignment", typeof(global::System.Windows.HorizontalAlignment), typeof(LabelItem));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(object), typeof(LabelItem));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ContentTemplateSelector", typeof(object), typeof(LabelItem));
		public static readonly global::System.Windows.DependencyProperty ContentVerticalAlignmentProperty = global::System.Windows.DependencyProperty.Register("ContentVerticalAlignment", typeof(global::System.Windows.VerticalAlignment), typeof(LabelItem));
		public static readonly global::System.Windows.DependencyProperty HasContentProperty = global::System.Windows.DependencyProperty.Register("HasContent", typeof(bool), typeof(LabelItem));
	}
	public partial class LayoutPanel : global::DevExpress.Xpf.Docking.ContentItem {
		public static readonly global::System.Windows.DependencyProperty ActualTabBackgroundColorProperty = global::System.Windows.DependencyProperty.Register("ActualTabBackgroundColor", typeof(object), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty AllowDockToDocumentGroupProperty = global::System.Windows.DependencyProperty.Register("AllowDockToDocumentGroup", typeof(bool), typeof(LayoutPanel));
		/// <summary>
		/// Setting AutoHidden or IsMaximized here only stores a bool, unlike the library's
		/// LayoutPanel, which moves the panel into an auto-hide group or maximizes it when these
		/// change.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AutoHiddenProperty = global::System.Windows.DependencyProperty.Register("AutoHidden", typeof(bool), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty AutoHideExpandStateProperty = global::System.Windows.DependencyProperty.Register("AutoHideExpandState", typeof(global::DevExpress.Xpf.Docking.AutoHideExpandState), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty ContentPresenterProperty = global::System.Windows.DependencyProperty.Register("ContentPresenter", typeof(object), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty ControlProperty = global::System.Windows.DependencyProperty.Register("Control", typeof(object), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty DockItemStateProperty = global::System.Windows.DependencyProperty.Register("DockItemState", typeof(global::DevExpress.Xpf.Docking.DockItemState), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty FloatStateProperty = global::System.Windows.DependencyProperty.Register("FloatState", typeof(global::DevExpress.Xpf.Docking.FloatState), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty HasBorderProperty = global::System.Windows.DependencyProperty.Register("HasBorder", typeof(bool), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollBarVisibility", typeof(object), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty IsMaximizedProperty = global::System.Windows.DependencyProperty.Register("IsMaximized", typeof(bool), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty IsMinimizedProperty = global::System.Windows.DependencyProperty.Register("IsMinimized", typeof(bool), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty LayoutProperty = global::System.Windows.DependencyProperty.Register("Layout", typeof(object), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(bool), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty ShowCollapseButtonProperty = global::System.Windows.DependencyProperty.Register("ShowCollapseButton", typeof(bool), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty ShowExpandButtonProperty = global::System.Windows.DependencyProperty.Register("ShowExpandButton", typeof(bool), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty ShowHideButtonProperty = global::System.Windows.DependencyProperty.Register("ShowHideButton", typeof(bool), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty ShowInDocumentSelectorProperty = global::System.Windows.DependencyProperty.Register("ShowInDocumentSelector", typeof(bool), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty TabBackgroundColorProperty = global::System.Windows.DependencyProperty.Register("TabBackgroundColor", typeof(object), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty UriProperty = global::System.Windows.DependencyProperty.Register("Uri", typeof(object), typeof(LayoutPanel));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollBarVisibility", typeof(object), typeof(LayoutPanel));
	}
	public partial class LayoutSplitter : global::DevExpress.Xpf.Docking.FixedItem {
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(global::System.Windows.Controls.Orientation), typeof(LayoutSplitter));
	}
	public partial class MDIMenuBar : global::DevExpress.Xpf.Bars.Bar {
	}
	public partial class MDIState {
	}
	public partial class MDIStyle {
	}
	public partial class MVVMHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// ILayoutAdapter is declared as a class in this stub, unlike the library, where it is an
		/// interface. So this attached property accepts only instances of that class, not arbitrary
		/// adapter implementations.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty LayoutAdapterProperty = global::System.Windows.DependencyProperty.RegisterAttached("LayoutAdapter", typeof(global::DevExpress.Xpf.Docking.ILayoutAdapter), typeof(MVVMHelper));
	}
	public partial class RestoreLayoutOptions : global::System.Windows.DependencyObject {
		/// <summary>
		/// These options register no metadata, so each bool defaults to false. Nothing in the stub
		/// restores a layout, so their values are never read here, unlike the library, where they
		/// steer which items a layout restore adds or removes.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AddNewLayoutControlItemsProperty = global::System.Windows.DependencyProperty.RegisterAttached("AddNewLayoutControlItems", typeof(bool), typeof(RestoreLayoutOptions));
		public static readonly global::System.Windows.DependencyProperty AddNewLayoutGroupsProperty = global::System.Windows.DependencyProperty.RegisterAttached("AddNewLayoutGroups", typeof(bool), typeof(RestoreLayoutOptions));
		public static readonly global::System.Windows.DependencyProperty AddNewPanelsProperty = global::System.Windows.DependencyProperty.RegisterAttached("AddNewPanels", typeof(bool), typeof(RestoreLayoutOptions));
		public static readonly global::System.Windows.DependencyProperty DockLayoutManagerRestoreOffsetProperty = global::System.Windows.DependencyProperty.RegisterAttached("DockLayoutManagerRestoreOffset", typeof(global::System.Windows.Point), typeof(RestoreLayoutOptions));
		public static readonly global::System.Windows.DependencyProperty FloatPanelsRestoreOffsetProperty = global::System.Windows.DependencyProperty.RegisterAttached("FloatPanelsRestoreOffset", typeof(global::System.Windows.Point), typeof(RestoreLayoutOptions));
		public static readonly global::System.Windows.DependencyProperty RemoveOldLayoutControlItemsProperty = global::System.Windows.DependencyProperty.RegisterAttached("RemoveOldLayoutControlItems", typeof(bool), typeof(RestoreLayoutOptions));
		public static readonly global::System.Windows.DependencyProperty RemoveOldLayoutGroupsProperty = global::System.Windows.DependencyProperty.RegisterAttached("RemoveOldLayoutGroups", typeof(bool), typeof(RestoreLayoutOptions));
		public static readonly global::System.Windows.DependencyProperty RemoveOldPanelsProperty = global::System.Windows.DependencyProperty.RegisterAttached("RemoveOldPanels", typeof(bool), typeof(RestoreLayoutOptions));
	}
	public partial class SelectionOnTabRemoval {
	}
	public partial class SeparatorItem : global::DevExpress.Xpf.Docking.FixedItem {
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(global::System.Windows.Controls.Orientation), typeof(SeparatorItem));
	}
	public partial class TabHeaderLayoutType {
	}
}
namespace DevExpress.Xpf.Docking.Base {
	/// <summary>
	/// In this stub the handler takes plain EventArgs, unlike the library, whose delegate of this
	/// name takes a SelectedItemChangedEventArgs that carries the item.
	/// </summary>
	public delegate void SelectedItemChangedEventHandler(object sender, global::System.EventArgs e);
}
namespace DevExpress.Xpf.Docking.Controls.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Docking.Platform {
	public partial class AdornerWindow : global::System.Windows.Window {
	}
	public partial class AdornerWindowContent : global::System.Windows.Controls.Decorator {
	}
	public abstract partial class AutoHideWindowHost : global::System.Windows.Interop.HwndHost {
		/// <summary>
		/// The stub host adds only these two properties. It creates no window and hosts no content,
		/// unlike the library's host, which shows auto-hidden panels in a separate window.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty BackgroundProperty = global::System.Windows.DependencyProperty.Register("Background", typeof(global::System.Windows.Media.Brush), typeof(AutoHideWindowHost));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(AutoHideWindowHost));
	}
	public partial class FloatingPaneAdornerElement : global::System.Windows.Controls.Decorator {
	}
	public partial class FloatingPaneWindow {
	}
}
namespace DevExpress.Xpf.Docking.VisualElements {
	public partial class CaptionControl : global::System.Windows.DependencyObject {
		/// <summary>
		/// These attached properties store values only. Nothing here reads CaptionText or Target to
		/// draw a caption, unlike the library's caption controls.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualAppearanceProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualAppearance", typeof(object), typeof(CaptionControl));
		public static readonly global::System.Windows.DependencyProperty AlternateForegroundProperty = global::System.Windows.DependencyProperty.RegisterAttached("AlternateForeground", typeof(global::System.Windows.Media.Brush), typeof(CaptionControl));
		public static readonly global::System.Windows.DependencyProperty AppearanceProperty = global::System.Windows.DependencyProperty.RegisterAttached("Appearance", typeof(object), typeof(CaptionControl));
		public static readonly global::System.Windows.DependencyProperty CaptionTextProperty = global::System.Windows.DependencyProperty.RegisterAttached("CaptionText", typeof(string), typeof(CaptionControl));
		public static readonly global::System.Windows.DependencyProperty TargetProperty = global::System.Windows.DependencyProperty.RegisterAttached("Target", typeof(global::System.Windows.UIElement), typeof(CaptionControl));
		public static readonly global::System.Windows.DependencyProperty TextWrappingProperty = global::System.Windows.DependencyProperty.RegisterAttached("TextWrapping", typeof(global::System.Windows.TextWrapping), typeof(CaptionControl));
	}
	public partial class ControlBoxButton {
	}
	public partial class ControlBoxButtonPresenter : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.RegisterAttached("Command", typeof(global::System.Windows.Input.ICommand), typeof(ControlBoxButtonPresenter));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommandParameter", typeof(object), typeof(ControlBoxButtonPresenter));
		public static readonly global::System.Windows.DependencyProperty CommandTargetProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommandTarget", typeof(object), typeof(ControlBoxButtonPresenter));
	}
	public partial class ControlBoxGlyphPresenter : global::System.Windows.Controls.Control {
	}
	public partial class ControlItem {
	}
	public partial class CustomizationControl : global::DevExpress.Xpf.Docking.VisualElements.psvControl {
	}
	public partial class DockPaneControlBoxButton : global::DevExpress.Xpf.Docking.VisualElements.ControlBoxButton {
		public static readonly global::System.Windows.DependencyProperty IsAutoHiddenProperty = global::System.Windows.DependencyProperty.Register("IsAutoHidden", typeof(bool), typeof(DockPaneControlBoxButton));
	}
	public partial class DocumentMDIContainer : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ActualBackgroundProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualBackground", typeof(global::System.Windows.Media.Brush), typeof(DocumentMDIContainer));
		public static readonly global::System.Windows.DependencyProperty HasMaximizedDocumentsProperty = global::System.Windows.DependencyProperty.RegisterAttached("HasMaximizedDocuments", typeof(bool), typeof(DocumentMDIContainer));
		public static readonly global::System.Windows.DependencyProperty IsHeaderVisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsHeaderVisible", typeof(bool), typeof(DocumentMDIContainer));
		public static readonly global::System.Windows.DependencyProperty LayoutItemProperty = global::System.Windows.DependencyProperty.RegisterAttached("LayoutItem", typeof(object), typeof(DocumentMDIContainer));
		public static readonly global::System.Windows.DependencyProperty ThemeDependentBackgroundProperty = global::System.Windows.DependencyProperty.RegisterAttached("ThemeDependentBackground", typeof(global::System.Windows.Media.Brush), typeof(DocumentMDIContainer));
	}
	public partial class DocumentPane : global::DevExpress.Xpf.Docking.VisualElements.psvContentControl {
		public static readonly global::System.Windows.DependencyProperty MDITemplateProperty = global::System.Windows.DependencyProperty.Register("MDITemplate", typeof(global::System.Windows.DataTemplate), typeof(DocumentPane));
		public static readonly global::System.Windows.DependencyProperty TabbedTemplateProperty = global::System.Windows.DependencyProperty.Register("TabbedTemplate", typeof(global::System.Windows.DataTemplate), typeof(DocumentPane));
	}
	public partial class DragCursorControl : global::DevExpress.Xpf.Docking.VisualElements.psvControl {
		public static readonly global::System.Windows.DependencyProperty CursorTypeProperty = global::System.Windows.DependencyProperty.Register("CursorType", typeof(global::DevExpress.Xpf.Docking.VisualElements.DragCursorType), typeof(DragCursorControl));
	}
	public partial class DragCursorType {
	}
	public partial class DropBoundsControl : global::System.Windows.Controls.ContentControl {
		/// <summary>
		/// DropType comes from the DevExpress.Xpf.Layout.Core namespace, so that namespace must
		/// declare it for this registration to compile. As here, the property only holds a value
		/// and draws no drop bounds.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty DropTypeProperty = global::System.Windows.DependencyProperty.Register("DropType", typeof(global::DevExpress.Xpf.Layout.Core.DropType), typeof(DropBoundsControl));
		public static readonly global::System.Windows.DependencyProperty IsDragSourceProperty = global::System.Windows.DependencyProperty.Register("IsDragSource", typeof(bool), typeof(DropBoundsControl));
		public static readonly global::System.Windows.DependencyProperty LayoutItemProperty = global::System.Windows.DependencyProperty.Register("LayoutItem", typeof(object), typeof(DropBoundsControl));
	}
	public partial class GroupBoxControlBoxButton : global::DevExpress.Xpf.Docking.VisualElements.ControlBoxButton {
		public static readonly global::System.Windows.DependencyProperty IsExpandedProperty = global::System.Windows.DependencyProperty.Register("IsExpanded", typeof(bool), typeof(GroupBoxControlBoxButton));
	}
	public partial class HiddenItem : global::System.Windows.Controls.Control {
	}
	public partial class HiddenItemsPanel : global::DevExpress.Xpf.Docking.VisualElements.psvControl {
	}
	public partial class LayoutTreeView : global::DevExpress.Xpf.Docking.VisualElements.psvControl {
	}
	public partial class MDIPanel {
	}
	public partial class OptionsPanel : global::DevExpress.Xpf.Docking.VisualElements.psvControl {
	}
	public partial class TabCaptionControl : global::DevExpress.Xpf.Docking.VisualElements.CaptionControl {
		public static readonly global::System.Windows.DependencyProperty CaptionImageProperty = global::System.Windows.DependencyProperty.Register("CaptionImage", typeof(global::System.Windows.Media.ImageSource), typeof(TabCaptionControl));
		public static readonly global::System.Windows.DependencyProperty HasCaptionImageProperty = global::System.Windows.DependencyProperty.Register("HasCaptionImage", typeof(bool), typeof(TabCaptionControl));
	}
	public partial class TemplatedCaptionControl : global::DevExpress.Xpf.Docking.VisualElements.psvControl {
		public static readonly global::System.Windows.DependencyProperty ActualCaptionWidthProperty = global::System.Windows.DependencyProperty.Register("ActualCaptionWidth", typeof(double), typeof(TemplatedCaptionControl));
		public static readonly global::System.Windows.DependencyProperty ActualContentProperty = global::System.Windows.DependencyProperty.Register("ActualContent", typeof(object), typeof(TemplatedCaptionControl));
		public static readonly global::System.Windows.DependencyProperty CaptionControlTemplateProperty = global::System.Windows.DependencyProperty.Register("CaptionControlTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(TemplatedCaptionControl));
		public static readonly global::System.Windows.DependencyProperty CaptionMarginProperty = global::System.Windows.DependencyProperty.Register("CaptionMargin", typeof(global::System.Windows.Thickness), typeof(TemplatedCaptionControl));
		public static readonly global::System.Windows.DependencyProperty ContentPresenterTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentPresenterTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(TemplatedCaptionControl));
		public static readonly global::System.Windows.DependencyProperty LayoutItemProperty = global::System.Windows.DependencyProperty.Register("LayoutItem", typeof(object), typeof(TemplatedCaptionControl));
	}
	public partial class TemplatedTabCaptionControl : global::DevExpress.Xpf.Docking.VisualElements.TemplatedCaptionControl {
	}
	public partial class TreeItem : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty TreeItemStateProperty = global::System.Windows.DependencyProperty.Register("TreeItemState", typeof(global::DevExpress.Xpf.Docking.VisualElements.TreeItemState), typeof(TreeItem));
	}
	public partial class TreeItemState {
	}
	public partial class psvContentControl : global::System.Windows.Controls.ContentControl {
	}
	public partial class psvControl : global::System.Windows.Controls.Control {
	}
}
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
