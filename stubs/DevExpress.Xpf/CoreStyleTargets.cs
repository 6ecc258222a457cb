// Stand-in for the outside WPF controls library (Core): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Core {
	public partial class BackgroundPanel : global::System.Windows.Controls.ContentControl {
	}
	public partial class BestFitDecorator : global::System.Windows.Controls.Decorator {
	}
	public partial class BindingContainer {
	}
	public partial class BorderExtensions : global::System.Windows.DependencyObject {
		/// <summary>
		/// ClipChild is registered as an attached property with no static Get or Set accessors and
		/// no callback, so setting it clips nothing here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ClipChildProperty = global::System.Windows.DependencyProperty.RegisterAttached("ClipChild", typeof(bool), typeof(BorderExtensions));
	}
	public partial class ButtonKind {
	}
	/// <summary>
	/// This delegate takes plain EventArgs, so handlers receive none of the event-specific data
	/// that the library's argument types carry.
	/// </summary>
	public delegate void CancelRoutedEventHandler(object sender, global::System.EventArgs e);
	public partial class CloseHeaderItemControlTemplateProvider {
	}
	public partial class ColumnChooserControlBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty OwnerProperty = global::System.Windows.DependencyProperty.Register("Owner", typeof(global::DevExpress.Xpf.Core.ILogicalOwner), typeof(ColumnChooserControlBase));
	}
	public partial class CommonHeaderItemControlTemplateProvider {
	}
	public partial class CompleteRecordDragDropEventArgs {
	}
	public partial class ContinueRecordDragEventArgs {
	}
	public partial class CriteriaOperatorInfo {
	}
	public partial class DXBorder : global::System.Windows.Controls.Border {
	}
	public partial class DXButton {
	}
	public partial class DXContentControl : global::System.Windows.Controls.ContentControl {
	}
	public partial class DXDesignTimeControl : global::System.Windows.Controls.Control {
	}
	public partial class DXExpander : global::System.Windows.DependencyObject {
		/// <summary>
		/// The DXExpander attached properties only hold values here. No storyboard starts, nothing
		/// expands or collapses, and AnimationProgress never changes by itself.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowAddingEventProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowAddingEvent", typeof(bool), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty AllowTracksRevealingProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowTracksRevealing", typeof(bool), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty AnimationProgressProperty = global::System.Windows.DependencyProperty.RegisterAttached("AnimationProgress", typeof(double), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty CollapseStoryboardProperty = global::System.Windows.DependencyProperty.RegisterAttached("CollapseStoryboard", typeof(object), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty CollapsingProperty = global::System.Windows.DependencyProperty.RegisterAttached("Collapsing", typeof(bool), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty DurationProperty = global::System.Windows.DependencyProperty.RegisterAttached("Duration", typeof(double), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty ExpandStoryboardProperty = global::System.Windows.DependencyProperty.RegisterAttached("ExpandStoryboard", typeof(object), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty ExpandingProperty = global::System.Windows.DependencyProperty.RegisterAttached("Expanding", typeof(bool), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty HorizontalExpandProperty = global::System.Windows.DependencyProperty.RegisterAttached("HorizontalExpand", typeof(global::DevExpress.Xpf.Core.HorizontalExpandMode), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty IsExpandedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsExpanded", typeof(bool), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty StretchChildProperty = global::System.Windows.DependencyProperty.RegisterAttached("StretchChild", typeof(bool), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty TracksRevealingProperty = global::System.Windows.DependencyProperty.RegisterAttached("TracksRevealing", typeof(bool), typeof(DXExpander));
		public static readonly global::System.Windows.DependencyProperty VerticalExpandProperty = global::System.Windows.DependencyProperty.RegisterAttached("VerticalExpand", typeof(global::DevExpress.Xpf.Core.VerticalExpandMode), typeof(DXExpander));
	}
	public partial class DXFrameworkContentElement : global::System.Windows.FrameworkContentElement {
	}
	public partial class DXFrameworkElement : global::System.Windows.FrameworkElement {
	}
	public partial class DXListBox : global::System.Windows.Controls.ListBox {
	}
	public partial class DXThumb : global::System.Windows.Controls.Primitives.Thumb {
	}
	public partial class DXWindowBackgroundPanel : global::DevExpress.Xpf.Core.BackgroundPanel {
	}
	public partial class DataObjectBase : global::System.Windows.DependencyObject {
		/// <summary>
		/// Nothing in this stub raises Reset. NeedsResetEvent and RaiseResetEventWhenObjectIsLoaded
		/// therefore have no effect, and DataObject is only stored.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty DataObjectProperty = global::System.Windows.DependencyProperty.RegisterAttached("DataObject", typeof(global::DevExpress.Xpf.Core.DataObjectBase), typeof(DataObjectBase));
		public static readonly global::System.Windows.DependencyProperty NeedsResetEventProperty = global::System.Windows.DependencyProperty.RegisterAttached("NeedsResetEvent", typeof(bool), typeof(DataObjectBase));
		public static readonly global::System.Windows.DependencyProperty RaiseResetEventWhenObjectIsLoadedProperty = global::System.Windows.DependencyProperty.RegisterAttached("RaiseResetEventWhenObjectIsLoaded", typeof(bool), typeof(DataObjectBase));
		public static readonly global::System.Windows.RoutedEvent ResetEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Reset", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataObjectBase));
	}
	public partial class DialogFooter : global::DevExpress.Xpf.Core.NonVisualDecorator {
	}
	public partial class DoubleClicker : global::System.Windows.Controls.ContentControl {
		/// <summary>
		/// DoubleClicker detects no double click here and never executes Command. It behaves as a
		/// plain ContentControl.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(global::System.Windows.Input.ICommand), typeof(DoubleClicker));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.Register("CommandParameter", typeof(object), typeof(DoubleClicker));
		public static readonly global::System.Windows.DependencyProperty IsDoubleClickAreaProperty = global::System.Windows.DependencyProperty.Register("IsDoubleClickArea", typeof(bool), typeof(DoubleClicker));
	}
	public partial class DragManager : global::System.Windows.DependencyObject {
		/// <summary>
		/// DragManager starts no drag and creates no drop target from DropTargetFactory. IsDragging
		/// keeps whatever value is set, null by default.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowMouseMoveSelectionFuncProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowMouseMoveSelectionFunc", typeof(object), typeof(DragManager));
		public static readonly global::System.Windows.DependencyProperty DropTargetFactoryProperty = global::System.Windows.DependencyProperty.RegisterAttached("DropTargetFactory", typeof(global::DevExpress.Xpf.Core.IDropTargetFactory), typeof(DragManager));
		public static readonly global::System.Windows.DependencyProperty IsDraggingProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsDragging", typeof(object), typeof(DragManager));
		public static readonly global::System.Windows.DependencyProperty IsStartDragPlaceProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsStartDragPlace", typeof(object), typeof(DragManager));
	}
	public partial class DragRecordOverEventArgs {
	}
	public partial class DropRecordEventArgs {
	}
	public partial class DxScrollBar : global::System.Windows.Controls.Primitives.ScrollBar {
		/// <summary>
		/// CornerRadius is only stored. The base ScrollBar template does not read it.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CornerRadiusProperty = global::System.Windows.DependencyProperty.Register("CornerRadius", typeof(global::System.Windows.CornerRadius), typeof(DxScrollBar));
	}
	public partial class FocusHelper2 : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty FocusableProperty = global::System.Windows.DependencyProperty.RegisterAttached("Focusable", typeof(bool), typeof(FocusHelper2));
	}
	public partial class GiveRecordDragFeedbackEventArgs {
	}
	public partial class GlyphKind {
	}
	public partial class HeaderItemControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty CloseTemplateProviderProperty = global::System.Windows.DependencyProperty.RegisterAttached("CloseTemplateProvider", typeof(global::DevExpress.Xpf.Core.CloseHeaderItemControlTemplateProvider), typeof(HeaderItemControl));
		public static readonly global::System.Windows.DependencyProperty CommonTemplateProviderProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommonTemplateProvider", typeof(global::DevExpress.Xpf.Core.CommonHeaderItemControlTemplateProvider), typeof(HeaderItemControl));
		public static readonly global::System.Windows.DependencyProperty ExtendedCloseTemplateProviderProperty = global::System.Windows.DependencyProperty.RegisterAttached("ExtendedCloseTemplateProvider", typeof(global::DevExpress.Xpf.Core.CloseHeaderItemControlTemplateProvider), typeof(HeaderItemControl));
		public static readonly global::System.Windows.DependencyProperty ExtendedCommonTemplateProviderProperty = global::System.Windows.DependencyProperty.RegisterAttached("ExtendedCommonTemplateProvider", typeof(global::DevExpress.Xpf.Core.CommonHeaderItemControlTemplateProvider), typeof(HeaderItemControl));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowBorder", typeof(bool), typeof(HeaderItemControl));
		public static readonly global::System.Windows.DependencyProperty TemplateProviderProperty = global::System.Windows.DependencyProperty.RegisterAttached("TemplateProvider", typeof(global::DevExpress.Xpf.Core.HeaderItemControlTemplateProvider), typeof(HeaderItemControl));
		public static readonly global::System.Windows.DependencyProperty UseExtendedTemplateProvidersProperty = global::System.Windows.DependencyProperty.RegisterAttached("UseExtendedTemplateProviders", typeof(bool), typeof(HeaderItemControl));
	}
	public partial class HeaderItemControlTemplateProvider {
	}
	public partial class HorizontalExpandMode {
	}
	public partial class IColumnChooserFactory {
	}
	public partial class IColumnChooserState {
	}
	public partial class IDropTargetFactory {
	}
	public partial class ILogicalOwner {
	}
	public partial class ImagePixelSnapper : global::System.Windows.Controls.Decorator {
		public static readonly global::System.Windows.DependencyProperty ImageProperty = global::System.Windows.DependencyProperty.Register("Image", typeof(object), typeof(ImagePixelSnapper));
	}
	/// <summary>
	/// Both mouse delegates take plain EventArgs rather than mouse argument types, so handlers get
	/// no button or position data from them.
	/// </summary>
	public delegate void IndependentMouseButtonEventHandler(object sender, global::System.EventArgs e);
	public delegate void IndependentMouseEventHandler(object sender, global::System.EventArgs e);
	public partial class InputEventsHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty RaiseButtonClickOnLeftMouseLeftButtonUpProperty = global::System.Windows.DependencyProperty.RegisterAttached("RaiseButtonClickOnLeftMouseLeftButtonUp", typeof(bool), typeof(InputEventsHelper));
		/// <summary>
		/// These routed events are distinct from UIElement's own mouse events, and nothing in this
		/// stub raises them. Handlers attached to them never run, even while the WPF mouse events
		/// still fire.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent MouseLeftButtonDownEvent = global::System.Windows.EventManager.RegisterRoutedEvent("MouseLeftButtonDown", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.IndependentMouseButtonEventHandler), typeof(InputEventsHelper));
		public static readonly global::System.Windows.RoutedEvent MouseLeftButtonUpEvent = global::System.Windows.EventManager.RegisterRoutedEvent("MouseLeftButtonUp", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.IndependentMouseButtonEventHandler), typeof(InputEventsHelper));
		public static readonly global::System.Windows.RoutedEvent MouseMoveEvent = global::System.Windows.EventManager.RegisterRoutedEvent("MouseMove", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.IndependentMouseEventHandler), typeof(InputEventsHelper));
	}
	public partial class Items2Panel : global::System.Windows.Controls.Panel {
		/// <summary>
		/// Items2Panel overrides neither MeasureOverride nor ArrangeOverride. It therefore uses
		/// FrameworkElement's defaults, which measure and arrange no children and report zero
		/// desired size, so nothing in its Children is laid out. The Content and padding properties
		/// below are only stored.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AlignmentProperty = global::System.Windows.DependencyProperty.Register("Alignment", typeof(object), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty Content1Property = global::System.Windows.DependencyProperty.Register("Content1", typeof(object), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty Content1PaddingProperty = global::System.Windows.DependencyProperty.Register("Content1Padding", typeof(object), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty Content2Property = global::System.Windows.DependencyProperty.Register("Content2", typeof(object), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty Content2PaddingProperty = global::System.Windows.DependencyProperty.Register("Content2Padding", typeof(object), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty EmptyPaddingProperty = global::System.Windows.DependencyProperty.Register("EmptyPadding", typeof(object), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty FillContent1Property = global::System.Windows.DependencyProperty.Register("FillContent1", typeof(bool), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty FillContent2Property = global::System.Windows.DependencyProperty.Register("FillContent2", typeof(bool), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty HorizontalIndentProperty = global::System.Windows.DependencyProperty.Register("HorizontalIndent", typeof(double), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty HorizontalPaddingProperty = global::System.Windows.DependencyProperty.Register("HorizontalPadding", typeof(object), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty IgnoreContent2HorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("IgnoreContent2HorizontalAlignment", typeof(bool), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty StretchedContentProperty = global::System.Windows.DependencyProperty.Register("StretchedContent", typeof(global::DevExpress.Xpf.Core.StretchedContentType), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty VerticalIndentProperty = global::System.Windows.DependencyProperty.Register("VerticalIndent", typeof(double), typeof(Items2Panel));
		public static readonly global::System.Windows.DependencyProperty VerticalPaddingProperty = global::System.Windows.DependencyProperty.Register("VerticalPadding", typeof(object), typeof(Items2Panel));
	}
	public partial class LayoutTransformPanel : global::System.Windows.Controls.Panel {
		/// <summary>
		/// LayoutTransformPanel has the same default Panel layout, so its children are neither laid
		/// out nor rotated, whatever Clockwise and Orientation hold.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ClockwiseProperty = global::System.Windows.DependencyProperty.Register("Clockwise", typeof(bool), typeof(LayoutTransformPanel));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(global::System.Windows.Controls.Orientation), typeof(LayoutTransformPanel));
	}
	public partial class MeasurePixelSnapper : global::System.Windows.Controls.Decorator {
		/// <summary>
		/// MeasurePixelSnapper behaves as a plain Decorator that measures and arranges its child
		/// normally. SnapperType changes no rounding here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty SnapperTypeProperty = global::System.Windows.DependencyProperty.Register("SnapperType", typeof(global::DevExpress.Xpf.Core.SnapperType), typeof(MeasurePixelSnapper));
	}
	public partial class MeasurePixelSnapperContentControl : global::System.Windows.Controls.ContentControl {
		public static readonly global::System.Windows.DependencyProperty SnapperTypeProperty = global::System.Windows.DependencyProperty.Register("SnapperType", typeof(global::DevExpress.Xpf.Core.SnapperType), typeof(MeasurePixelSnapperContentControl));
		/// <summary>
		/// TranslateContentOnRender and SnapperType only hold values. Rendering is that of an
		/// ordinary ContentControl.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty TranslateContentOnRenderProperty = global::System.Windows.DependencyProperty.Register("TranslateContentOnRender", typeof(bool), typeof(MeasurePixelSnapperContentControl));
	}
	public partial class MeasurePixelSnapperContentPresenter : global::System.Windows.Controls.ContentPresenter {
	}
	public partial class MinSizeArranger : global::System.Windows.Controls.Decorator {
		/// <summary>
		/// MinChildHeight and MinChildWidth are not applied, so the child is measured with the
		/// plain Decorator constraint and can come out smaller than these values.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty MinChildHeightProperty = global::System.Windows.DependencyProperty.Register("MinChildHeight", typeof(double), typeof(MinSizeArranger));
		public static readonly global::System.Windows.DependencyProperty MinChildWidthProperty = global::System.Windows.DependencyProperty.Register("MinChildWidth", typeof(double), typeof(MinSizeArranger));
	}
	public partial class MouseEventsEndPoint : global::System.Windows.Controls.Decorator {
	}
	public partial class NonLogicalDecorator : global::System.Windows.FrameworkElement {
	}
	public partial class NonVisualDecorator : global::System.Windows.FrameworkElement {
		/// <summary>
		/// Assigning ActualChild does not add the element to the visual or logical tree, because a
		/// dependency property value is never parented by WPF. The element is therefore neither
		/// measured nor rendered here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualChildProperty = global::System.Windows.DependencyProperty.Register("ActualChild", typeof(global::System.Windows.UIElement), typeof(NonVisualDecorator));
	}
	public partial class PixelSnapper : global::DevExpress.Xpf.Core.Internal.PixelSnapperBase {
	}
	public partial class PlacementAdorner {
	}
	public partial class PopupBorderControl : global::System.Windows.Controls.ContentControl {
		/// <summary>
		/// These sizes and flags are not applied to the content or to Popup. The control lays out
		/// as an ordinary ContentControl.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ContentHeightProperty = global::System.Windows.DependencyProperty.Register("ContentHeight", typeof(double), typeof(PopupBorderControl));
		public static readonly global::System.Windows.DependencyProperty ContentMaxHeightProperty = global::System.Windows.DependencyProperty.Register("ContentMaxHeight", typeof(double), typeof(PopupBorderControl));
		public static readonly global::System.Windows.DependencyProperty ContentMaxWidthProperty = global::System.Windows.DependencyProperty.Register("ContentMaxWidth", typeof(double), typeof(PopupBorderControl));
		public static readonly global::System.Windows.DependencyProperty ContentMinHeightProperty = global::System.Windows.DependencyProperty.Register("ContentMinHeight", typeof(double), typeof(PopupBorderControl));
		public static readonly global::System.Windows.DependencyProperty ContentMinWidthProperty = global::System.Windows.DependencyProperty.Register("ContentMinWidth", typeof(double), typeof(PopupBorderControl));
		public static readonly global::System.Windows.DependencyProperty ContentWidthProperty = global::System.Windows.DependencyProperty.Register("ContentWidth", typeof(double), typeof(PopupBorderControl));
		public static readonly global::System.Windows.DependencyProperty DropOppositeProperty = global::System.Windows.DependencyProperty.Register("DropOpposite", typeof(bool), typeof(PopupBorderControl));
		public static readonly global::System.Windows.DependencyProperty IsLeftProperty = global::System.Windows.DependencyProperty.Register("IsLeft", typeof(bool), typeof(PopupBorderControl));
		public static readonly global::System.Windows.DependencyProperty PopupProperty = global::System.Windows.DependencyProperty.Register("Popup", typeof(global::System.Windows.Controls.Primitives.Popup), typeof(PopupBorderControl));
	}
	public partial class PositionStackPanel : global::System.Windows.Controls.StackPanel {
		/// <summary>
		/// PositionStackPanel lays out exactly like StackPanel. Index and Position are stored but
		/// affect neither order nor appearance.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty IndexProperty = global::System.Windows.DependencyProperty.Register("Index", typeof(int), typeof(PositionStackPanel));
		public static readonly global::System.Windows.DependencyProperty PositionProperty = global::System.Windows.DependencyProperty.Register("Position", typeof(global::DevExpress.Xpf.Core.StackPanelElementPosition), typeof(PositionStackPanel));
	}
	public partial class ProductPreloadingWindow : global::System.Windows.Window {
	}
	public partial class RadioButtonList : global::System.Windows.Controls.ListBox {
	}
	/// <summary>
	/// This enum has no named members, so 0 is its only value. Library member names written in code
	/// or XAML do not resolve against it.
	/// </summary>
	public enum ScrollBarAnnotationMode { }
	public partial class ScrollViewerBase : global::System.Windows.Controls.ScrollViewer {
	}
	public partial class SimplePanel : global::System.Windows.Controls.Panel {
	}
	public partial class SmoothScroller : global::System.Windows.Controls.Decorator {
		/// <summary>
		/// SmoothScroller scrolls nothing. It arranges its child as a plain Decorator, and
		/// ChildOffset, the speed values and the scroll flags change nothing.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AccelerationProperty = global::System.Windows.DependencyProperty.Register("Acceleration", typeof(double), typeof(SmoothScroller));
		public static readonly global::System.Windows.DependencyProperty AllowScrollDownProperty = global::System.Windows.DependencyProperty.Register("AllowScrollDown", typeof(bool), typeof(SmoothScroller));
		public static readonly global::System.Windows.DependencyProperty AllowScrollUpProperty = global::System.Windows.DependencyProperty.Register("AllowScrollUp", typeof(bool), typeof(SmoothScroller));
		public static readonly global::System.Windows.DependencyProperty ChildOffsetProperty = global::System.Windows.DependencyProperty.Register("ChildOffset", typeof(double), typeof(SmoothScroller));
		public static readonly global::System.Windows.DependencyProperty DecelerationProperty = global::System.Windows.DependencyProperty.Register("Deceleration", typeof(double), typeof(SmoothScroller));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(global::System.Windows.Controls.Orientation), typeof(SmoothScroller));
		public static readonly global::System.Windows.DependencyProperty ScrollSpeedProperty = global::System.Windows.DependencyProperty.Register("ScrollSpeed", typeof(double), typeof(SmoothScroller));
		public static readonly global::System.Windows.DependencyProperty TopBottomSpaceProperty = global::System.Windows.DependencyProperty.Register("TopBottomSpace", typeof(double), typeof(SmoothScroller));
	}
	public partial class SnapperType {
	}
	public partial class StackPanelElementPosition {
	}
	public partial class StackVisibleIndexPanel {
	}
	public partial class StartRecordDragEventArgs {
	}
	public partial class StretchedContentType {
	}
	public partial class SuperTip : global::System.Windows.FrameworkContentElement {
	}
	public partial class SuperTipControl : global::System.Windows.Controls.ItemsControl {
		/// <summary>
		/// SuperTip is only stored. No items are generated from it, so the ItemsControl shows only
		/// what is added directly to Items or ItemsSource.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty SuperTipProperty = global::System.Windows.DependencyProperty.Register("SuperTip", typeof(global::DevExpress.Xpf.Core.SuperTip), typeof(SuperTipControl));
	}
	public partial class SuperTipHeaderItem : global::DevExpress.Xpf.Core.SuperTipItem {
	}
	public partial class SuperTipHeaderItemControl : global::DevExpress.Xpf.Core.SuperTipItemControl {
	}
	public partial class SuperTipItem : global::DevExpress.Xpf.Core.SuperTipItemBase {
		/// <summary>
		/// These properties default to null and nothing here copies them into a
		/// SuperTipItemControlBase.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(SuperTipItem));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(SuperTipItem));
		public static readonly global::System.Windows.DependencyProperty GlyphProperty = global::System.Windows.DependencyProperty.Register("Glyph", typeof(global::System.Windows.Media.ImageSource), typeof(SuperTipItem));
		public static readonly global::System.Windows.DependencyProperty LayoutStyleProperty = global::System.Windows.DependencyProperty.Register("LayoutStyle", typeof(global::System.Windows.Style), typeof(SuperTipItem));
	}
	public partial class SuperTipItemBase : global::System.Windows.FrameworkContentElement {
	}
	public partial class SuperTipItemControl : global::DevExpress.Xpf.Core.SuperTipItemControlBase {
	}
	public partial class SuperTipItemControlBase : global::System.Windows.Controls.Control {
		/// <summary>
		/// Nothing here derives ActualContentTemplate or ActualLayoutStyle from Item, the user
		/// values or the defaults. They stay null unless set directly, so templates that bind to
		/// them get null.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(SuperTipItemControlBase));
		public static readonly global::System.Windows.DependencyProperty ActualLayoutStyleProperty = global::System.Windows.DependencyProperty.Register("ActualLayoutStyle", typeof(global::System.Windows.Style), typeof(SuperTipItemControlBase));
		public static readonly global::System.Windows.DependencyProperty ContentStyleProperty = global::System.Windows.DependencyProperty.Register("ContentStyle", typeof(global::System.Windows.Style), typeof(SuperTipItemControlBase));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(SuperTipItemControlBase));
		public static readonly global::System.Windows.DependencyProperty ItemProperty = global::System.Windows.DependencyProperty.Register("Item", typeof(global::DevExpress.Xpf.Core.SuperTipItemBase), typeof(SuperTipItemControlBase));
		public static readonly global::System.Windows.DependencyProperty LayoutStyleProperty = global::System.Windows.DependencyProperty.Register("LayoutStyle", typeof(global::System.Windows.Style), typeof(SuperTipItemControlBase));
		public static readonly global::System.Windows.DependencyProperty UserContentTemplateProperty = global::System.Windows.DependencyProperty.Register("UserContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(SuperTipItemControlBase));
		public static readonly global::System.Windows.DependencyProperty UserLayoutStyleProperty = global::System.Windows.DependencyProperty.Register("UserLayoutStyle", typeof(global::System.Windows.Style), typeof(SuperTipItemControlBase));
	}
	public partial class SuperTipItemControlSeparator : global::DevExpress.Xpf.Core.SuperTipItemControlBase {
	}
	public partial class SuperTipItemSeparator : global::DevExpress.Xpf.Core.SuperTipItemBase {
	}
	public partial class SuperTipPanel : global::System.Windows.Controls.Panel {
	}
	public partial class SvgImageHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// SvgImageHelper loads and sizes no SVG image. Width, Height and AutoSize do not resize
		/// the target, and State selects nothing.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AutoSizeProperty = global::System.Windows.DependencyProperty.RegisterAttached("AutoSize", typeof(bool), typeof(SvgImageHelper));
		public static readonly global::System.Windows.DependencyProperty HeightProperty = global::System.Windows.DependencyProperty.RegisterAttached("Height", typeof(double), typeof(SvgImageHelper));
		public static readonly global::System.Windows.DependencyProperty StateProperty = global::System.Windows.DependencyProperty.RegisterAttached("State", typeof(string), typeof(SvgImageHelper));
		public static readonly global::System.Windows.DependencyProperty SvgImageProperty = global::System.Windows.DependencyProperty.RegisterAttached("SvgImage", typeof(object), typeof(SvgImageHelper));
		public static readonly global::System.Windows.DependencyProperty TargetProperty = global::System.Windows.DependencyProperty.RegisterAttached("Target", typeof(object), typeof(SvgImageHelper));
		public static readonly global::System.Windows.DependencyProperty TreeWalkerProperty = global::System.Windows.DependencyProperty.RegisterAttached("TreeWalker", typeof(global::DevExpress.Xpf.Core.ThemeTreeWalker), typeof(SvgImageHelper));
		public static readonly global::System.Windows.DependencyProperty WidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("Width", typeof(double), typeof(SvgImageHelper));
	}
	public partial class TabContentCacheMode {
	}
	public partial class ThemeTreeWalker {
	}
	public partial class ThemedUserControl : global::System.Windows.Controls.UserControl {
	}
	public partial class ThemesPopup : global::System.Windows.Controls.Primitives.Popup {
	}
	public partial class TransferContentControl : global::System.Windows.Controls.ContentControl {
		/// <summary>
		/// IsPreviousContent defaults to false and nothing sets it. No content transfer or
		/// transition takes place.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty IsPreviousContentProperty = global::System.Windows.DependencyProperty.Register("IsPreviousContent", typeof(bool), typeof(TransferContentControl));
	}
	public partial class VerticalExpandMode {
	}
	public partial class WaitIndicator : global::System.Windows.Controls.ContentControl {
		/// <summary>
		/// ActualContent is not computed from Content and stays null unless set. DeferedVisibility
		/// delays nothing, and ShowShadow draws no shadow.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualContentProperty = global::System.Windows.DependencyProperty.Register("ActualContent", typeof(object), typeof(WaitIndicator));
		public static readonly global::System.Windows.DependencyProperty ContentPaddingProperty = global::System.Windows.DependencyProperty.Register("ContentPadding", typeof(object), typeof(WaitIndicator));
		public static readonly global::System.Windows.DependencyProperty DeferedVisibilityProperty = global::System.Windows.DependencyProperty.Register("DeferedVisibility", typeof(bool), typeof(WaitIndicator));
		public static readonly global::System.Windows.DependencyProperty ShowShadowProperty = global::System.Windows.DependencyProperty.Register("ShowShadow", typeof(bool), typeof(WaitIndicator));
	}
	public partial class WaitIndicatorContainer : global::System.Windows.Controls.ContentControl {
	}
	public partial class XPFButton : global::System.Windows.Controls.Button {
	}
	public partial class XPFContentControl : global::System.Windows.Controls.ContentControl {
	}
	public partial class XPFContentPresenter : global::System.Windows.Controls.ContentPresenter {
		/// <summary>
		/// Foreground is registered anew here, typed object, with no metadata. It is therefore not
		/// inherited the way TextElement.Foreground is: a value set on this presenter reaches no
		/// text in its content.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ForegroundProperty = global::System.Windows.DependencyProperty.Register("Foreground", typeof(object), typeof(XPFContentPresenter));
	}
	public partial class XPFItemsControl : global::System.Windows.Controls.ItemsControl {
	}
	public partial class XamlHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// XamlHelper.Name is only stored. It sets no FrameworkElement.Name and registers nothing
		/// in a namescope.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty NameProperty = global::System.Windows.DependencyProperty.RegisterAttached("Name", typeof(string), typeof(XamlHelper));
	}
}
namespace DevExpress.Xpf.Core.ActionSystem {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.Commands {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.ConditionalFormatting {
	public partial class BaseEditFocusHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty FocusOnLoadProperty = global::System.Windows.DependencyProperty.RegisterAttached("FocusOnLoad", typeof(bool), typeof(BaseEditFocusHelper));
	}
	public partial class ConditionalFormattingDialogView : global::System.Windows.Controls.UserControl {
	}
	public partial class ConditionalFormattingManagerView : global::DevExpress.Xpf.Core.ConditionalFormattingManager.ManagerView {
	}
	public partial class CustomConditionEditorView : global::System.Windows.Controls.UserControl {
	}
	public partial class CustomFormatEditorView : global::System.Windows.Controls.UserControl {
	}
	public partial class FormatInfoCollection {
	}
	public partial class InplaceBaseEditHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// EditSettings is only stored. No editor is created or configured from it.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty EditSettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("EditSettings", typeof(object), typeof(InplaceBaseEditHelper));
	}
}
namespace DevExpress.Xpf.Core.ConditionalFormatting.Native {
	public partial class AutogeneratedTimelineHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// These helper values, HideRatio and Generation, drive no animation here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty HideRatioProperty = global::System.Windows.DependencyProperty.RegisterAttached("HideRatio", typeof(double), typeof(AutogeneratedTimelineHelper));
	}
	public partial class CacheInvalidator : global::System.Windows.FrameworkElement {
	}
	public partial class SequentialAnimationHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty GenerationProperty = global::System.Windows.DependencyProperty.RegisterAttached("Generation", typeof(int), typeof(SequentialAnimationHelper));
	}
	public partial class SuperTipHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// SuperTipContent and SuperTipHeader build no SuperTip and attach no tooltip to the
		/// element.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty SuperTipContentProperty = global::System.Windows.DependencyProperty.RegisterAttached("SuperTipContent", typeof(object), typeof(SuperTipHelper));
		public static readonly global::System.Windows.DependencyProperty SuperTipHeaderProperty = global::System.Windows.DependencyProperty.RegisterAttached("SuperTipHeader", typeof(object), typeof(SuperTipHelper));
	}
}
namespace DevExpress.Xpf.Core.ConditionalFormattingManager {
	public partial class AddConditionView : global::System.Windows.Controls.UserControl {
	}
	public partial class ContainView : global::System.Windows.Controls.UserControl {
	}
	public partial class FormatEditorView : global::System.Windows.Controls.UserControl {
	}
	public partial class FormatExpressionEditorControl : global::System.Windows.Controls.ContentControl {
		public static readonly global::System.Windows.DependencyProperty BindableExpressionProperty = global::System.Windows.DependencyProperty.Register("BindableExpression", typeof(string), typeof(FormatExpressionEditorControl));
		/// <summary>
		/// FormatExpressionEditorControl edits and validates nothing. BindableExpression changes
		/// only when something else sets it.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CurrentColumnInfoProperty = global::System.Windows.DependencyProperty.Register("CurrentColumnInfo", typeof(global::DevExpress.Data.IDataColumnInfo), typeof(FormatExpressionEditorControl));
	}
	public partial class FormatPreviewContainer : global::DevExpress.Xpf.Core.ConditionalFormattingManager.ManagerContainerBase {
		public static readonly global::System.Windows.DependencyProperty FormatProperty = global::System.Windows.DependencyProperty.Register("Format", typeof(global::System.Windows.Freezable), typeof(FormatPreviewContainer));
	}
	public partial class GridContainer : global::DevExpress.Xpf.Core.ConditionalFormattingManager.ManagerContainerBase {
	}
	public partial class ManagerContainerBase : global::System.Windows.Controls.Control {
	}
	public partial class ManagerView : global::System.Windows.Controls.UserControl {
	}
	public partial class ValueBasedView : global::System.Windows.Controls.UserControl {
	}
}
namespace DevExpress.Xpf.Core.DataSources {
	public partial class SimpleDataSourceBase : global::DevExpress.Xpf.Core.DXDesignTimeControl {
	}
	public partial class UnboundDataSource : global::DevExpress.Xpf.Core.DataSources.SimpleDataSourceBase {
		/// <summary>
		/// UnboundDataSource produces no rows. Count, Data and Properties are only stored, and the
		/// Count default of 0 creates nothing.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CountProperty = global::System.Windows.DependencyProperty.Register("Count", typeof(int), typeof(UnboundDataSource));
		public static readonly global::System.Windows.DependencyProperty DataProperty = global::System.Windows.DependencyProperty.Register("Data", typeof(global::System.ComponentModel.IListSource), typeof(UnboundDataSource));
		public static readonly global::System.Windows.DependencyProperty PropertiesProperty = global::System.Windows.DependencyProperty.Register("Properties", typeof(object), typeof(UnboundDataSource));
	}
	public partial class UnboundDataSourceProperty {
	}
}
namespace DevExpress.Xpf.Core.DataSources.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.Design {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.Internal {
	public partial class ItemsControlHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// ScrollUnit takes its type from the Editors namespace. Setting it changes no item
		/// scrolling on the ItemsControl.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ScrollUnitProperty = global::System.Windows.DependencyProperty.RegisterAttached("ScrollUnit", typeof(global::DevExpress.Xpf.Editors.ScrollUnit), typeof(ItemsControlHelper));
	}
	public partial class PixelSnapperBase : global::System.Windows.Controls.Decorator {
	}
}
namespace DevExpress.Xpf.Core.Internal.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.Localization {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.Native {
	public partial class ContentAndFooterHostPresenter : global::DevExpress.Xpf.Core.Native.ContentHostPresenter {
		/// <summary>
		/// No presenters are created and FooterCacheMode selects no caching. The type behaves as a
		/// plain ContentPresenter showing its Content.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty FastFooterPresenterProperty = global::System.Windows.DependencyProperty.Register("FastFooterPresenter", typeof(object), typeof(ContentAndFooterHostPresenter));
		public static readonly global::System.Windows.DependencyProperty FooterCacheModeProperty = global::System.Windows.DependencyProperty.Register("FooterCacheMode", typeof(global::DevExpress.Xpf.Core.TabContentCacheMode), typeof(ContentAndFooterHostPresenter));
		public static readonly global::System.Windows.DependencyProperty RegularFooterPresenterProperty = global::System.Windows.DependencyProperty.Register("RegularFooterPresenter", typeof(object), typeof(ContentAndFooterHostPresenter));
	}
	public partial class ContentControlHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// ContentIsNotLogical is only stored. It does not remove content from the logical tree.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ContentIsNotLogicalProperty = global::System.Windows.DependencyProperty.RegisterAttached("ContentIsNotLogical", typeof(object), typeof(ContentControlHelper));
	}
	public partial class ContentHostContentPresenter : global::System.Windows.Controls.ContentPresenter {
	}
	public partial class ContentHostPresenter : global::DevExpress.Xpf.Core.Native.ContentHostPresenterBase {
		/// <summary>
		/// ContentCacheMode is only stored, so content is neither cached nor reused when it
		/// changes.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ContentCacheModeProperty = global::System.Windows.DependencyProperty.Register("ContentCacheMode", typeof(global::DevExpress.Xpf.Core.TabContentCacheMode), typeof(ContentHostPresenter));
		public static readonly global::System.Windows.DependencyProperty FastContentPresenterProperty = global::System.Windows.DependencyProperty.Register("FastContentPresenter", typeof(object), typeof(ContentHostPresenter));
		public static readonly global::System.Windows.DependencyProperty RegularContentPresenterProperty = global::System.Windows.DependencyProperty.Register("RegularContentPresenter", typeof(object), typeof(ContentHostPresenter));
	}
	public partial class ContentHostPresenterBase : global::System.Windows.Controls.ContentPresenter {
	}
	public partial class ControlEx : global::System.Windows.Controls.Control {
	}
	public partial class DXMultiTriggerInfo : global::DevExpress.Xpf.Core.Native.DXTriggerInfoBase {
	}
	public partial class DXTriggerCondition : global::System.Windows.FrameworkElement {
		/// <summary>
		/// ActualValue is not evaluated from any binding or condition. It holds only what is set on
		/// it.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualValueProperty = global::System.Windows.DependencyProperty.Register("ActualValue", typeof(object), typeof(DXTriggerCondition));
	}
	public partial class DXTriggerInfo : global::DevExpress.Xpf.Core.Native.DXTriggerInfoBase {
	}
	public partial class DXTriggerInfoBase : global::System.Windows.FrameworkElement {
	}
	public partial class DXWindowHeaderItemsControl : global::System.Windows.Controls.ItemsControl {
	}
	public partial class DragWidgetWindow : global::System.Windows.Window {
	}
	public partial class FastRenderPanel : global::System.Windows.Controls.Panel {
		/// <summary>
		/// FastRenderPanel has Panel's default layout: children are not measured or arranged, and
		/// ContentCacheMode keeps nothing alive.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ContentCacheModeProperty = global::System.Windows.DependencyProperty.Register("ContentCacheMode", typeof(global::DevExpress.Xpf.Core.TabContentCacheMode), typeof(FastRenderPanel));
	}
	public partial class FastRenderPanelContentPresenter : global::DevExpress.Xpf.Core.Native.ContentHostContentPresenter {
	}
	public partial class ICommandProvider {
	}
	public partial class MultiContentControl : global::System.Windows.Controls.Control {
		/// <summary>
		/// MultiContentControl shows no child. VisibleChildIndex, typed object with a null default,
		/// selects nothing.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ChildrenProperty = global::System.Windows.DependencyProperty.Register("Children", typeof(object), typeof(MultiContentControl));
		public static readonly global::System.Windows.DependencyProperty VisibleChildIndexProperty = global::System.Windows.DependencyProperty.Register("VisibleChildIndex", typeof(object), typeof(MultiContentControl));
	}
	public partial class NamescopeHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// Namescope is only stored. No namescope is created or searched.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty NamescopeProperty = global::System.Windows.DependencyProperty.RegisterAttached("Namescope", typeof(global::DevExpress.Xpf.Core.Native.NamescopeInfo), typeof(NamescopeHelper));
	}
	public partial class NamescopeInfo {
	}
	public partial class RenderTemplate {
	}
	public partial class RibbonHeaderVisibility {
	}
	public partial class RoutedCommandHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// RoutedCommandHelper never executes Command, so CommandParameter and CommandTarget are
		/// only stored.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.RegisterAttached("Command", typeof(global::DevExpress.Xpf.Core.Native.ICommandProvider), typeof(RoutedCommandHelper));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommandParameter", typeof(object), typeof(RoutedCommandHelper));
		public static readonly global::System.Windows.DependencyProperty CommandTargetProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommandTarget", typeof(object), typeof(RoutedCommandHelper));
	}
	public partial class ScreenHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// ScreenMargin and ScreenPadding constrain no window or popup placement here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ScreenMarginProperty = global::System.Windows.DependencyProperty.RegisterAttached("ScreenMargin", typeof(double), typeof(ScreenHelper));
		public static readonly global::System.Windows.DependencyProperty ScreenPaddingProperty = global::System.Windows.DependencyProperty.RegisterAttached("ScreenPadding", typeof(double), typeof(ScreenHelper));
	}
	public partial class SearchPanel : global::System.Windows.Controls.Control {
		/// <summary>
		/// The caption and tooltip values are only stored and show up only where a template binds
		/// them.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CloseButtonTooltipProperty = global::System.Windows.DependencyProperty.Register("CloseButtonTooltip", typeof(object), typeof(SearchPanel));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.Register("CommandParameter", typeof(object), typeof(SearchPanel));
		public static readonly global::System.Windows.DependencyProperty FindLabelTextProperty = global::System.Windows.DependencyProperty.Register("FindLabelText", typeof(object), typeof(SearchPanel));
		public static readonly global::System.Windows.DependencyProperty FindNextButtonTooltipProperty = global::System.Windows.DependencyProperty.Register("FindNextButtonTooltip", typeof(object), typeof(SearchPanel));
		public static readonly global::System.Windows.DependencyProperty FindPrevButtonTooltipProperty = global::System.Windows.DependencyProperty.Register("FindPrevButtonTooltip", typeof(object), typeof(SearchPanel));
		public static readonly global::System.Windows.DependencyProperty ReplaceAllButtonTextProperty = global::System.Windows.DependencyProperty.Register("ReplaceAllButtonText", typeof(object), typeof(SearchPanel));
		public static readonly global::System.Windows.DependencyProperty ReplaceButtonTextProperty = global::System.Windows.DependencyProperty.Register("ReplaceButtonText", typeof(object), typeof(SearchPanel));
		public static readonly global::System.Windows.DependencyProperty ReplaceLabelTextProperty = global::System.Windows.DependencyProperty.Register("ReplaceLabelText", typeof(object), typeof(SearchPanel));
		public static readonly global::System.Windows.DependencyProperty SearchOptionsButtonTooltipProperty = global::System.Windows.DependencyProperty.Register("SearchOptionsButtonTooltip", typeof(object), typeof(SearchPanel));
		/// <summary>
		/// Nothing raises Closed here, so its handlers never run.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent ClosedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Closed", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(SearchPanel));
	}
	public partial class TabControlDragWidgetHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty UseWPFMethodProperty = global::System.Windows.DependencyProperty.RegisterAttached("UseWPFMethod", typeof(bool), typeof(TabControlDragWidgetHelper));
	}
	public partial class TabPanelContainer : global::System.Windows.DependencyObject {
		/// <summary>
		/// These Thickness values are never applied as Margin or Padding, whatever hold or normal
		/// state the element is in.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty HoldMarginProperty = global::System.Windows.DependencyProperty.RegisterAttached("HoldMargin", typeof(global::System.Windows.Thickness), typeof(TabPanelContainer));
		public static readonly global::System.Windows.DependencyProperty HoldPaddingProperty = global::System.Windows.DependencyProperty.RegisterAttached("HoldPadding", typeof(global::System.Windows.Thickness), typeof(TabPanelContainer));
		public static readonly global::System.Windows.DependencyProperty NormalMarginProperty = global::System.Windows.DependencyProperty.RegisterAttached("NormalMargin", typeof(global::System.Windows.Thickness), typeof(TabPanelContainer));
		public static readonly global::System.Windows.DependencyProperty NormalPaddingProperty = global::System.Windows.DependencyProperty.RegisterAttached("NormalPadding", typeof(global::System.Windows.Thickness), typeof(TabPanelContainer));
	}
	public partial class ThemedWindowsHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// ThemedWindowsHelper changes no window or ribbon visibility. Window and the visibility
		/// values are only stored.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty IsRibbonControlAsContentProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsRibbonControlAsContent", typeof(bool), typeof(ThemedWindowsHelper));
		public static readonly global::System.Windows.DependencyProperty RibbonControlVisibilityProperty = global::System.Windows.DependencyProperty.RegisterAttached("RibbonControlVisibility", typeof(object), typeof(ThemedWindowsHelper));
		public static readonly global::System.Windows.DependencyProperty RibbonHeaderVisibilityProperty = global::System.Windows.DependencyProperty.RegisterAttached("RibbonHeaderVisibility", typeof(object), typeof(ThemedWindowsHelper));
		public static readonly global::System.Windows.DependencyProperty WindowProperty = global::System.Windows.DependencyProperty.RegisterAttached("Window", typeof(object), typeof(ThemedWindowsHelper));
	}
	public partial class VirtualizingPanelHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// These flags have no effect on panel virtualization. Grouped items follow WPF's own
		/// VirtualizingPanel settings.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CanVirtualizeWhenGroupingProperty = global::System.Windows.DependencyProperty.RegisterAttached("CanVirtualizeWhenGrouping", typeof(bool), typeof(VirtualizingPanelHelper));
		public static readonly global::System.Windows.DependencyProperty IsVirtualizingWhenGroupingProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsVirtualizingWhenGrouping", typeof(bool), typeof(VirtualizingPanelHelper));
	}
	public partial class WindowButtonHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// IsActiveAppearance and IsMouseOver are not updated by window activation or mouse
		/// movement and stay false unless set.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty IsActiveAppearanceProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsActiveAppearance", typeof(bool), typeof(WindowButtonHelper));
		public static readonly global::System.Windows.DependencyProperty IsMouseOverProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsMouseOver", typeof(bool), typeof(WindowButtonHelper));
	}
}
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.ReportGenerator {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.Serialization {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.ServerMode {
	public partial class EntityInstantFeedbackDataSource : global::System.Windows.DependencyObject {
		/// <summary>
		/// Here this data source is a bare DependencyObject. It queries nothing and produces no
		/// rows from QueryableSource or the other values.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AreSourceRowsThreadSafeProperty = global::System.Windows.DependencyProperty.RegisterAttached("AreSourceRowsThreadSafe", typeof(bool), typeof(EntityInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(string), typeof(EntityInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpression", typeof(string), typeof(EntityInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty QueryableSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("QueryableSource", typeof(global::System.Linq.IQueryable), typeof(EntityInstantFeedbackDataSource));
	}
	public partial class EntityServerModeDataSource : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(string), typeof(EntityServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty ElementTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ElementType", typeof(global::System.Type), typeof(EntityServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpression", typeof(string), typeof(EntityServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty QueryableSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("QueryableSource", typeof(global::System.Linq.IQueryable), typeof(EntityServerModeDataSource));
		/// <summary>
		/// ExceptionThrown and InconsistencyDetected are registered as bubbling routed events, but
		/// nothing here raises them. The handler type of ExceptionThrown passes plain EventArgs.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent ExceptionThrownEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ExceptionThrown", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetEnumerableEventHandler), typeof(EntityServerModeDataSource));
		public static readonly global::System.Windows.RoutedEvent InconsistencyDetectedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("InconsistencyDetected", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(EntityServerModeDataSource));
	}
	/// <summary>
	/// All four delegates below take plain EventArgs, so a handler cannot read or return a source,
	/// queryable or enumerable through its argument as it can with the library's event argument
	/// types.
	/// </summary>
	public delegate void GetEnumerableEventHandler(object sender, global::System.EventArgs e);
	public delegate void GetODataSourceEventHandler(object sender, global::System.EventArgs e);
	public delegate void GetQueryableEventHandler(object sender, global::System.EventArgs e);
	public delegate void GetWcfSourceEventHandler(object sender, global::System.EventArgs e);
	public partial class LinqInstantFeedbackDataSource : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AreSourceRowsThreadSafeProperty = global::System.Windows.DependencyProperty.RegisterAttached("AreSourceRowsThreadSafe", typeof(bool), typeof(LinqInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(string), typeof(LinqInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpression", typeof(string), typeof(LinqInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty QueryableSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("QueryableSource", typeof(global::System.Linq.IQueryable), typeof(LinqInstantFeedbackDataSource));
		/// <summary>
		/// Nothing raises GetQueryable or DismissQueryable here, so a handler that supplies a
		/// queryable is never asked for one.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent DismissQueryableEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DismissQueryable", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetQueryableEventHandler), typeof(LinqInstantFeedbackDataSource));
		public static readonly global::System.Windows.RoutedEvent GetQueryableEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GetQueryable", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetQueryableEventHandler), typeof(LinqInstantFeedbackDataSource));
	}
	public partial class LinqServerModeDataSource : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(string), typeof(LinqServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty ElementTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ElementType", typeof(global::System.Type), typeof(LinqServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpression", typeof(string), typeof(LinqServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty QueryableSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("QueryableSource", typeof(global::System.Linq.IQueryable), typeof(LinqServerModeDataSource));
		/// <summary>
		/// Like the other server-mode sources, this one only stores its settings and never raises
		/// these events.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent ExceptionThrownEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ExceptionThrown", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetEnumerableEventHandler), typeof(LinqServerModeDataSource));
		public static readonly global::System.Windows.RoutedEvent InconsistencyDetectedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("InconsistencyDetected", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(LinqServerModeDataSource));
	}
	public partial class ODataInstantFeedbackDataSource : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AreSourceRowsThreadSafeProperty = global::System.Windows.DependencyProperty.RegisterAttached("AreSourceRowsThreadSafe", typeof(bool), typeof(ODataInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty DataServiceContextProperty = global::System.Windows.DependencyProperty.RegisterAttached("DataServiceContext", typeof(object), typeof(ODataInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(string), typeof(ODataInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty FixedFilterProperty = global::System.Windows.DependencyProperty.RegisterAttached("FixedFilter", typeof(string), typeof(ODataInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpression", typeof(string), typeof(ODataInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionsProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpressions", typeof(string), typeof(ODataInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty QueryProperty = global::System.Windows.DependencyProperty.RegisterAttached("Query", typeof(object), typeof(ODataInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty ServiceRootProperty = global::System.Windows.DependencyProperty.RegisterAttached("ServiceRoot", typeof(object), typeof(ODataInstantFeedbackDataSource));
		/// <summary>
		/// GetSource and DismissSource are never raised. ServiceRoot, Query and DataServiceContext
		/// are object-typed here and nothing reads them.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent DismissSourceEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DismissSource", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetODataSourceEventHandler), typeof(ODataInstantFeedbackDataSource));
		public static readonly global::System.Windows.RoutedEvent GetSourceEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GetSource", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetODataSourceEventHandler), typeof(ODataInstantFeedbackDataSource));
	}
	public partial class ODataServerModeDataSource : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DataServiceContextProperty = global::System.Windows.DependencyProperty.RegisterAttached("DataServiceContext", typeof(object), typeof(ODataServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(string), typeof(ODataServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty ElementTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ElementType", typeof(object), typeof(ODataServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty FixedFilterProperty = global::System.Windows.DependencyProperty.RegisterAttached("FixedFilter", typeof(string), typeof(ODataServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpression", typeof(string), typeof(ODataServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionsProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpressions", typeof(string), typeof(ODataServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty QueryProperty = global::System.Windows.DependencyProperty.RegisterAttached("Query", typeof(object), typeof(ODataServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty ServiceRootProperty = global::System.Windows.DependencyProperty.RegisterAttached("ServiceRoot", typeof(object), typeof(ODataServerModeDataSource));
		public static readonly global::System.Windows.RoutedEvent ExceptionThrownEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ExceptionThrown", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetEnumerableEventHandler), typeof(ODataServerModeDataSource));
		public static readonly global::System.Windows.RoutedEvent InconsistencyDetectedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("InconsistencyDetected", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ODataServerModeDataSource));
	}
	public partial class PLinqInstantFeedbackDataSource : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(string), typeof(PLinqInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty ListSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("ListSource", typeof(global::System.ComponentModel.IListSource), typeof(PLinqInstantFeedbackDataSource));
		/// <summary>
		/// GetEnumerable and DismissEnumerable are never raised, and ListSource is only stored.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent DismissEnumerableEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DismissEnumerable", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetEnumerableEventHandler), typeof(PLinqInstantFeedbackDataSource));
		public static readonly global::System.Windows.RoutedEvent GetEnumerableEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GetEnumerable", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetEnumerableEventHandler), typeof(PLinqInstantFeedbackDataSource));
	}
	public partial class PLinqServerModeDataSource : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(global::System.String), typeof(PLinqServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty ElementTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ElementType", typeof(global::System.Type), typeof(PLinqServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty ListSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("ListSource", typeof(global::System.ComponentModel.IListSource), typeof(PLinqServerModeDataSource));
	}
	public partial class WcfInstantFeedbackDataSource : global::System.Windows.DependencyObject {
		/// <summary>
		/// The WCF sources contact no service. ServiceRoot, Query and UseExtendedDataQuery are only
		/// stored.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AreSourceRowsThreadSafeProperty = global::System.Windows.DependencyProperty.RegisterAttached("AreSourceRowsThreadSafe", typeof(global::System.Boolean), typeof(WcfInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty DataServiceContextProperty = global::System.Windows.DependencyProperty.RegisterAttached("DataServiceContext", typeof(global::System.Object), typeof(WcfInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(global::System.String), typeof(WcfInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty FixedFilterProperty = global::System.Windows.DependencyProperty.RegisterAttached("FixedFilter", typeof(global::System.String), typeof(WcfInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpression", typeof(global::System.String), typeof(WcfInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty QueryProperty = global::System.Windows.DependencyProperty.RegisterAttached("Query", typeof(global::System.Linq.IQueryable), typeof(WcfInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty ServiceRootProperty = global::System.Windows.DependencyProperty.RegisterAttached("ServiceRoot", typeof(global::System.Uri), typeof(WcfInstantFeedbackDataSource));
		public static readonly global::System.Windows.DependencyProperty UseExtendedDataQueryProperty = global::System.Windows.DependencyProperty.RegisterAttached("UseExtendedDataQuery", typeof(global::System.Boolean), typeof(WcfInstantFeedbackDataSource));
		public static readonly global::System.Windows.RoutedEvent DismissSourceEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DismissSource", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetWcfSourceEventHandler), typeof(WcfInstantFeedbackDataSource));
		public static readonly global::System.Windows.RoutedEvent GetSourceEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GetSource", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetWcfSourceEventHandler), typeof(WcfInstantFeedbackDataSource));
	}
	public partial class WcfServerModeDataSource : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DataServiceContextProperty = global::System.Windows.DependencyProperty.RegisterAttached("DataServiceContext", typeof(global::System.Object), typeof(WcfServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.RegisterAttached("DefaultSorting", typeof(global::System.String), typeof(WcfServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty ElementTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ElementType", typeof(global::System.Type), typeof(WcfServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty FixedFilterProperty = global::System.Windows.DependencyProperty.RegisterAttached("FixedFilter", typeof(global::System.String), typeof(WcfServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty KeyExpressionProperty = global::System.Windows.DependencyProperty.RegisterAttached("KeyExpression", typeof(global::System.String), typeof(WcfServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty QueryProperty = global::System.Windows.DependencyProperty.RegisterAttached("Query", typeof(global::System.Linq.IQueryable), typeof(WcfServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty ServiceRootProperty = global::System.Windows.DependencyProperty.RegisterAttached("ServiceRoot", typeof(global::System.Uri), typeof(WcfServerModeDataSource));
		public static readonly global::System.Windows.DependencyProperty UseExtendedDataQueryProperty = global::System.Windows.DependencyProperty.RegisterAttached("UseExtendedDataQuery", typeof(global::System.Boolean), typeof(WcfServerModeDataSource));
		/// <summary>
		/// As with the other sources, ExceptionThrown and InconsistencyDetected are never raised
		/// here.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent ExceptionThrownEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ExceptionThrown", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Core.ServerMode.GetEnumerableEventHandler), typeof(WcfServerModeDataSource));
		public static readonly global::System.Windows.RoutedEvent InconsistencyDetectedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("InconsistencyDetected", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(WcfServerModeDataSource));
	}
}
namespace DevExpress.Xpf.Core.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.TypedStyles.Serialization {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Core.WPFCompatibility {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
