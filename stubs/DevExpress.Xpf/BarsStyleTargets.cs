// Stand-in for the outside WPF controls library (Bars): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Bars {
	public partial class ActionGroup : global::DevExpress.Xpf.Core.DXFrameworkContentElement {
		/// <summary>
		/// As everywhere in this file, fields are registered with no metadata and no CLR wrappers,
		/// so styles can set values that nothing in the stub reads. The library's bar manager
		/// actions change bars, items and links when executed, while these classes only hold
		/// values.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActionsTemplateProperty = global::System.Windows.DependencyProperty.Register("ActionsTemplate", typeof(object), typeof(ActionGroup));
	}
	public partial class AddBarAction : global::DevExpress.Xpf.Bars.InsertBarAction {
	}
	public partial class AddBarItemAction : global::DevExpress.Xpf.Bars.InsertBarItemAction {
	}
	public partial class AddBarItemLinkAction : global::DevExpress.Xpf.Bars.InsertBarItemLinkAction {
	}
	public partial class Bar {
	}
	public partial class BarActionBase : global::DevExpress.Xpf.Bars.BarManagerControllerActionBase {
		public static readonly global::System.Windows.DependencyProperty BarIndexProperty = global::System.Windows.DependencyProperty.Register("BarIndex", typeof(int), typeof(BarActionBase));
		public static readonly global::System.Windows.DependencyProperty BarNameProperty = global::System.Windows.DependencyProperty.Register("BarName", typeof(string), typeof(BarActionBase));
	}
	public partial class BarItemActionBase : global::DevExpress.Xpf.Bars.BarManagerControllerActionBase {
		public static readonly global::System.Windows.DependencyProperty ItemIndexProperty = global::System.Windows.DependencyProperty.Register("ItemIndex", typeof(int), typeof(BarItemActionBase));
		public static readonly global::System.Windows.DependencyProperty ItemNameProperty = global::System.Windows.DependencyProperty.Register("ItemName", typeof(string), typeof(BarItemActionBase));
	}
	public partial class BarItemLinkActionBase : global::DevExpress.Xpf.Bars.BarManagerControllerActionBase {
		public static readonly global::System.Windows.DependencyProperty ItemLinkIndexProperty = global::System.Windows.DependencyProperty.Register("ItemLinkIndex", typeof(int), typeof(BarItemLinkActionBase));
		public static readonly global::System.Windows.DependencyProperty TargetProperty = global::System.Windows.DependencyProperty.Register("Target", typeof(object), typeof(BarItemLinkActionBase));
	}
	public partial class BarItemLinkBase {
	}
	public partial class BarItemLinkControlToolTip : global::System.Windows.Controls.ToolTip {
		/// <summary>
		/// The two placement types are empty classes here, not the library's enums, so both
		/// placement properties default to null.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty HorizontalPlacementProperty = global::System.Windows.DependencyProperty.Register("HorizontalPlacement", typeof(global::DevExpress.Xpf.Bars.BarItemLinkControlToolTipHorizontalPlacement), typeof(BarItemLinkControlToolTip));
		public static readonly global::System.Windows.DependencyProperty UseToolTipPlacementTargetProperty = global::System.Windows.DependencyProperty.Register("UseToolTipPlacementTarget", typeof(bool), typeof(BarItemLinkControlToolTip));
		public static readonly global::System.Windows.DependencyProperty VerticalPlacementProperty = global::System.Windows.DependencyProperty.Register("VerticalPlacement", typeof(global::DevExpress.Xpf.Bars.BarItemLinkControlToolTipVerticalPlacement), typeof(BarItemLinkControlToolTip));
	}
	public partial class BarItemLinkControlToolTipHorizontalPlacement {
	}
	public partial class BarItemLinkControlToolTipVerticalPlacement {
	}
	public partial class BarItemMergeType {
	}
	public partial class BarLayoutItemsControlBase : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ContainerKeyProperty = global::System.Windows.DependencyProperty.RegisterAttached("ContainerKey", typeof(object), typeof(BarLayoutItemsControlBase));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.RegisterAttached("Orientation", typeof(global::System.Windows.Controls.Orientation), typeof(BarLayoutItemsControlBase));
	}
	public partial class BarManager {
	}
	public partial class BarManagerActionContainer : global::System.Windows.FrameworkElement {
	}
	public partial class BarManagerController : global::DevExpress.Xpf.Bars.BarManagerControllerBase {
	}
	public partial class BarManagerControllerActionBase : global::DevExpress.Xpf.Core.DXFrameworkContentElement {
	}
	public partial class BarManagerControllerBase : global::System.Windows.FrameworkElement {
	}
	public partial class BarManagerCustomizationHelper : global::System.Windows.DependencyObject {
		/// <summary>
		/// GlyphSize is an empty class in this stub, unlike the library's enum, so MenuGlyphSize
		/// defaults to null.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty MenuGlyphSizeProperty = global::System.Windows.DependencyProperty.RegisterAttached("MenuGlyphSize", typeof(global::DevExpress.Xpf.Bars.GlyphSize), typeof(BarManagerCustomizationHelper));
		public static readonly global::System.Windows.DependencyProperty SerializationNameProperty = global::System.Windows.DependencyProperty.RegisterAttached("SerializationName", typeof(string), typeof(BarManagerCustomizationHelper));
	}
	public partial class BarManagerLinksHolderController : global::DevExpress.Xpf.Bars.BarManagerController {
	}
	public partial class BarManagerMenuController : global::DevExpress.Xpf.Bars.BarManagerLinksHolderController {
	}
	public partial class BarNameScopeTreeWalker : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty WalkerProperty = global::System.Windows.DependencyProperty.RegisterAttached("Walker", typeof(global::DevExpress.Xpf.Bars.BarNameScopeTreeWalker), typeof(BarNameScopeTreeWalker));
	}
	public partial class BarPopupBase {
	}
	public partial class BarPopupBorderControl : global::DevExpress.Xpf.Core.PopupBorderControl {
	}
	public partial class BaseBarManagerSerializationStrategy : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty StrategyProperty = global::System.Windows.DependencyProperty.RegisterAttached("Strategy", typeof(global::DevExpress.Xpf.Bars.BaseBarManagerSerializationStrategy), typeof(BaseBarManagerSerializationStrategy));
	}
	public partial class CollectionAction : global::DevExpress.Xpf.Bars.BarManagerControllerActionBase {
		public static readonly global::System.Windows.DependencyProperty CollectionTagProperty = global::System.Windows.DependencyProperty.Register("CollectionTag", typeof(object), typeof(CollectionAction));
		public static readonly global::System.Windows.DependencyProperty ContainerNameProperty = global::System.Windows.DependencyProperty.Register("ContainerName", typeof(string), typeof(CollectionAction));
		public static readonly global::System.Windows.DependencyProperty ContextProperty = global::System.Windows.DependencyProperty.Register("Context", typeof(object), typeof(CollectionAction));
		public static readonly global::System.Windows.DependencyProperty ElementProperty = global::System.Windows.DependencyProperty.Register("Element", typeof(object), typeof(CollectionAction));
		public static readonly global::System.Windows.DependencyProperty ElementNameProperty = global::System.Windows.DependencyProperty.Register("ElementName", typeof(string), typeof(CollectionAction));
		public static readonly global::System.Windows.DependencyProperty IndexProperty = global::System.Windows.DependencyProperty.Register("Index", typeof(int), typeof(CollectionAction));
		public static readonly global::System.Windows.DependencyProperty KindProperty = global::System.Windows.DependencyProperty.Register("Kind", typeof(global::DevExpress.Xpf.Bars.CollectionActionKind), typeof(CollectionAction));
	}
	public partial class CollectionActionHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ActionExecutedProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActionExecuted", typeof(bool), typeof(CollectionActionHelper));
		public static readonly global::System.Windows.DependencyProperty CollectionProperty = global::System.Windows.DependencyProperty.RegisterAttached("Collection", typeof(object), typeof(CollectionActionHelper));
		public static readonly global::System.Windows.DependencyProperty ExtraItemsProperty = global::System.Windows.DependencyProperty.RegisterAttached("ExtraItems", typeof(object), typeof(CollectionActionHelper));
	}
	public partial class CollectionActionKind {
	}
	public partial class ContextMenuManager : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty HasDXContextMenuProperty = global::System.Windows.DependencyProperty.RegisterAttached("HasDXContextMenu", typeof(bool), typeof(ContextMenuManager));
	}
	public partial class CreateStandardLayoutAction : global::DevExpress.Xpf.Bars.BarManagerControllerActionBase {
		public static readonly global::System.Windows.DependencyProperty AllowBottomDockContainerProperty = global::System.Windows.DependencyProperty.Register("AllowBottomDockContainer", typeof(bool), typeof(CreateStandardLayoutAction));
		public static readonly global::System.Windows.DependencyProperty AllowLeftDockContainerProperty = global::System.Windows.DependencyProperty.Register("AllowLeftDockContainer", typeof(bool), typeof(CreateStandardLayoutAction));
		public static readonly global::System.Windows.DependencyProperty AllowRightDockContainerProperty = global::System.Windows.DependencyProperty.Register("AllowRightDockContainer", typeof(bool), typeof(CreateStandardLayoutAction));
		public static readonly global::System.Windows.DependencyProperty AllowTopDockContainerProperty = global::System.Windows.DependencyProperty.Register("AllowTopDockContainer", typeof(bool), typeof(CreateStandardLayoutAction));
	}
	public partial class DropIndicator : global::System.Windows.Controls.ContentControl {
	}
	public partial class ElementMergingBehavior {
	}
	public partial class GlyphSize {
	}
	public partial class HideBorderSide {
	}
	public partial class ImageColorizer : global::System.Windows.DependencyObject {
		/// <summary>
		/// These are storage only: setting IsEnabled and Color leaves images unchanged, while the
		/// library's ImageColorizer tints them.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ColorProperty = global::System.Windows.DependencyProperty.RegisterAttached("Color", typeof(global::System.Windows.Media.Color), typeof(ImageColorizer));
		public static readonly global::System.Windows.DependencyProperty IsEnabledProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsEnabled", typeof(bool), typeof(ImageColorizer));
	}
	public partial class InsertAction : global::DevExpress.Xpf.Bars.CollectionAction {
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(InsertAction));
	}
	public partial class InsertBarAction : global::DevExpress.Xpf.Bars.BarManagerControllerActionBase {
		public static readonly global::System.Windows.DependencyProperty BarProperty = global::System.Windows.DependencyProperty.Register("Bar", typeof(global::DevExpress.Xpf.Bars.Bar), typeof(InsertBarAction));
		public static readonly global::System.Windows.DependencyProperty BarIndexProperty = global::System.Windows.DependencyProperty.Register("BarIndex", typeof(int), typeof(InsertBarAction));
	}
	public partial class InsertBarItemAction : global::DevExpress.Xpf.Bars.BarManagerControllerActionBase {
		public static readonly global::System.Windows.DependencyProperty ItemProperty = global::System.Windows.DependencyProperty.Register("Item", typeof(object), typeof(InsertBarItemAction));
		public static readonly global::System.Windows.DependencyProperty ItemIndexProperty = global::System.Windows.DependencyProperty.Register("ItemIndex", typeof(int), typeof(InsertBarItemAction));
	}
	public partial class InsertBarItemLinkAction : global::DevExpress.Xpf.Bars.BarItemLinkActionBase {
		public static readonly global::System.Windows.DependencyProperty ItemLinkProperty = global::System.Windows.DependencyProperty.Register("ItemLink", typeof(global::DevExpress.Xpf.Bars.BarItemLinkBase), typeof(InsertBarItemLinkAction));
	}
	public partial class InsertMainMenuIfNotExistAction : global::DevExpress.Xpf.Bars.InsertBarAction {
	}
	public partial class InsertStatusBarIfNotExistAction : global::DevExpress.Xpf.Bars.InsertBarAction {
	}
	public partial class IterativeAction : global::DevExpress.Xpf.Bars.ActionGroup {
	}
	public partial class MDIMergeStyle {
	}
	public partial class MainMenuControl {
	}
	public partial class MenuFocusManager : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ChildWindowRetainsFocusOnParentBarItemClickProperty = global::System.Windows.DependencyProperty.RegisterAttached("ChildWindowRetainsFocusOnParentBarItemClick", typeof(bool), typeof(MenuFocusManager));
	}
	public partial class MergingProperties : global::System.Windows.DependencyObject {
		/// <summary>
		/// No merging happens in this stub; the values are stored, but no element merges with
		/// another, unlike in the library. ElementMergingBehavior and ToolBarMergeStyle are empty
		/// classes rather than enums, so both default to null.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowMergingProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowMerging", typeof(object), typeof(MergingProperties));
		public static readonly global::System.Windows.DependencyProperty ElementMergingBehaviorProperty = global::System.Windows.DependencyProperty.RegisterAttached("ElementMergingBehavior", typeof(global::DevExpress.Xpf.Bars.ElementMergingBehavior), typeof(MergingProperties));
		public static readonly global::System.Windows.DependencyProperty HideElementsProperty = global::System.Windows.DependencyProperty.RegisterAttached("HideElements", typeof(bool), typeof(MergingProperties));
		public static readonly global::System.Windows.DependencyProperty NameProperty = global::System.Windows.DependencyProperty.RegisterAttached("Name", typeof(string), typeof(MergingProperties));
		public static readonly global::System.Windows.DependencyProperty ToolBarMergeStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("ToolBarMergeStyle", typeof(global::DevExpress.Xpf.Bars.ToolBarMergeStyle), typeof(MergingProperties));
	}
	public partial class RadialMenuPopupBorderControl : global::DevExpress.Xpf.Bars.BarPopupBorderControl {
	}
	public partial class RemoveAction : global::DevExpress.Xpf.Bars.CollectionAction {
	}
	public partial class RemoveBarAction : global::DevExpress.Xpf.Bars.BarActionBase {
	}
	public partial class RemoveBarItemAction : global::DevExpress.Xpf.Bars.BarItemActionBase {
	}
	public partial class RemoveBarItemAndLinkAction : global::DevExpress.Xpf.Bars.RemoveBarItemAction {
	}
	public partial class RemoveBarItemLinkAction : global::DevExpress.Xpf.Bars.UpdateBarItemLinkActionBase {
	}
	public partial class SetBarAction : global::DevExpress.Xpf.Bars.InsertBarAction {
	}
	public partial class SetBarItemAction : global::DevExpress.Xpf.Bars.InsertBarItemAction {
	}
	public partial class SetBarItemLinkAction : global::DevExpress.Xpf.Bars.InsertBarItemLinkAction {
	}
	public partial class StatusBarControl : global::System.Windows.DependencyObject {
		/// <summary>
		/// StatusBarControl here is a plain DependencyObject, whereas the library's
		/// StatusBarControl is a visual control, so no size grip is ever drawn by this stub.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ShowSizeGripProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowSizeGrip", typeof(bool), typeof(StatusBarControl));
	}
	public partial class TemplatedBarManagerController : global::DevExpress.Xpf.Bars.BarManagerController {
		/// <summary>
		/// The DataTemplate is stored but never loaded, so no bar content is created from it,
		/// unlike the library's controller.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty TemplateProperty = global::System.Windows.DependencyProperty.Register("Template", typeof(global::System.Windows.DataTemplate), typeof(TemplatedBarManagerController));
	}
	public partial class ToolBarControl : global::System.Windows.DependencyObject {
		/// <summary>
		/// ToolBarControl here is a plain DependencyObject holding attached properties, not the
		/// library's toolbar control, so the collapse, drag widget and quick customization settings
		/// change nothing on screen.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualShowDragWidgetProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualShowDragWidget", typeof(bool), typeof(ToolBarControl));
		public static readonly global::System.Windows.DependencyProperty AllowCollapseProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowCollapse", typeof(bool), typeof(ToolBarControl));
		public static readonly global::System.Windows.DependencyProperty AllowQuickCustomizationProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowQuickCustomization", typeof(bool), typeof(ToolBarControl));
		public static readonly global::System.Windows.DependencyProperty IsCollapsedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsCollapsed", typeof(bool), typeof(ToolBarControl));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.RegisterAttached("Orientation", typeof(global::System.Windows.Controls.Orientation), typeof(ToolBarControl));
		public static readonly global::System.Windows.DependencyProperty RotateWhenVerticalProperty = global::System.Windows.DependencyProperty.RegisterAttached("RotateWhenVertical", typeof(bool), typeof(ToolBarControl));
		public static readonly global::System.Windows.DependencyProperty ShowDragWidgetProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowDragWidget", typeof(bool), typeof(ToolBarControl));
		public static readonly global::System.Windows.DependencyProperty UseWholeRowProperty = global::System.Windows.DependencyProperty.RegisterAttached("UseWholeRow", typeof(bool), typeof(ToolBarControl));
	}
	public partial class ToolBarMergeStyle {
	}
	public partial class UpdateAction : global::DevExpress.Xpf.Bars.BarManagerControllerActionBase {
		public static readonly global::System.Windows.DependencyProperty ElementProperty = global::System.Windows.DependencyProperty.Register("Element", typeof(object), typeof(UpdateAction));
		public static readonly global::System.Windows.DependencyProperty ElementNameProperty = global::System.Windows.DependencyProperty.Register("ElementName", typeof(string), typeof(UpdateAction));
		public static readonly global::System.Windows.DependencyProperty PropertyProperty = global::System.Windows.DependencyProperty.Register("Property", typeof(object), typeof(UpdateAction));
		public static readonly global::System.Windows.DependencyProperty PropertyNameProperty = global::System.Windows.DependencyProperty.Register("PropertyName", typeof(string), typeof(UpdateAction));
		public static readonly global::System.Windows.DependencyProperty ValueProperty = global::System.Windows.DependencyProperty.Register("Value", typeof(object), typeof(UpdateAction));
	}
	public partial class UpdateBarAction : global::DevExpress.Xpf.Bars.BarActionBase {
		public static readonly global::System.Windows.DependencyProperty PropertyProperty = global::System.Windows.DependencyProperty.Register("Property", typeof(global::System.Windows.DependencyProperty), typeof(UpdateBarAction));
		public static readonly global::System.Windows.DependencyProperty ValueProperty = global::System.Windows.DependencyProperty.Register("Value", typeof(object), typeof(UpdateBarAction));
	}
	public partial class UpdateBarItemAction : global::DevExpress.Xpf.Bars.BarItemActionBase {
		public static readonly global::System.Windows.DependencyProperty PropertyProperty = global::System.Windows.DependencyProperty.Register("Property", typeof(global::System.Windows.DependencyProperty), typeof(UpdateBarItemAction));
		public static readonly global::System.Windows.DependencyProperty ValueProperty = global::System.Windows.DependencyProperty.Register("Value", typeof(object), typeof(UpdateBarItemAction));
	}
	public partial class UpdateBarItemLinkAction : global::DevExpress.Xpf.Bars.UpdateBarItemLinkActionBase {
		public static readonly global::System.Windows.DependencyProperty PropertyProperty = global::System.Windows.DependencyProperty.Register("Property", typeof(object), typeof(UpdateBarItemLinkAction));
		public static readonly global::System.Windows.DependencyProperty ValueProperty = global::System.Windows.DependencyProperty.Register("Value", typeof(object), typeof(UpdateBarItemLinkAction));
	}
	public partial class UpdateBarItemLinkActionBase : global::DevExpress.Xpf.Bars.BarItemLinkActionBase {
		public static readonly global::System.Windows.DependencyProperty ItemLinkNameProperty = global::System.Windows.DependencyProperty.Register("ItemLinkName", typeof(object), typeof(UpdateBarItemLinkActionBase));
	}
	public partial class VisualStateSetter : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty CheckedGroupVisualStateProperty = global::System.Windows.DependencyProperty.RegisterAttached("CheckedGroupVisualState", typeof(string), typeof(VisualStateSetter));
		public static readonly global::System.Windows.DependencyProperty CommonGroupVisualStateProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommonGroupVisualState", typeof(string), typeof(VisualStateSetter));
		public static readonly global::System.Windows.DependencyProperty FocusedGroupVisualStateProperty = global::System.Windows.DependencyProperty.RegisterAttached("FocusedGroupVisualState", typeof(string), typeof(VisualStateSetter));
	}
}
namespace DevExpress.Xpf.Bars.Customization {
	public partial class BarDragElementPopup : global::System.Windows.Controls.Primitives.Popup {
		public static readonly global::System.Windows.DependencyProperty CursorOffsetProperty = global::System.Windows.DependencyProperty.Register("CursorOffset", typeof(global::System.Windows.Point), typeof(BarDragElementPopup));
	}
	public partial class BarItemDragElementContent : global::System.Windows.Controls.ContentControl {
	}
	public partial class BarItemList : global::System.Windows.Controls.ListBox {
	}
	public partial class BarItemListItem : global::DevExpress.Xpf.Bars.Customization.BarItemListItemCompability {
	}
	public partial class BarItemListItemCompability : global::System.Windows.Controls.ListBoxItem {
	}
	public partial class CommandsCustomizationControl : global::System.Windows.Controls.UserControl {
	}
	public partial class CustomizationControl : global::System.Windows.Controls.UserControl {
		/// <summary>
		/// These slots can only hold this namespace's UserControl types, which are empty in the
		/// stub, so no customization UI is built.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CommandsCustomizationControlProperty = global::System.Windows.DependencyProperty.Register("CommandsCustomizationControl", typeof(global::DevExpress.Xpf.Bars.Customization.CommandsCustomizationControl), typeof(CustomizationControl));
		public static readonly global::System.Windows.DependencyProperty OptionsControlProperty = global::System.Windows.DependencyProperty.Register("OptionsControl", typeof(global::DevExpress.Xpf.Bars.Customization.OptionsControl), typeof(CustomizationControl));
		public static readonly global::System.Windows.DependencyProperty ToolbarsCustomizationControlProperty = global::System.Windows.DependencyProperty.Register("ToolbarsCustomizationControl", typeof(global::DevExpress.Xpf.Bars.Customization.ToolbarsCustomizationControl), typeof(CustomizationControl));
	}
	public partial class OptionsControl : global::System.Windows.Controls.UserControl {
	}
	public partial class ToolbarCaptionEditor : global::System.Windows.Controls.UserControl {
	}
	public partial class ToolbarCaptionEditorWindow : global::System.Windows.Window {
	}
	public partial class ToolbarsCustomizationControl : global::System.Windows.Controls.UserControl {
	}
}
namespace DevExpress.Xpf.Bars.Serialization {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Bars.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
