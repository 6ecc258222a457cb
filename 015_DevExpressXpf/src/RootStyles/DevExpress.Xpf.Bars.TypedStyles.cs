// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.Bars.TypedStyles {
    /// <summary>
    /// Style half of a style/trigger pair. Like every style in this namespace, its only member is
    /// the GetTargetType override, so all other style behaviour comes from TypedStyleBase.
    /// </summary>
    public class BarButtonItemLinkControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        /// <summary>
        /// Returns one fixed Type on every call and takes no arguments or state. Without this
        /// override the style would report whatever target type TypedStyleBase supplies instead of
        /// BarButtonItemLinkControl.
        /// </summary>
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarButtonItemLinkControl); }
    }
    /// <summary>
    /// Declares no members, like every trigger extension in this file. Its behaviour is that of
    /// TypedTriggerBaseExtension, and only its type name ties it to the style above.
    /// </summary>
    public class BarButtonItemLinkControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// Targets the link type rather than the link control that BarButtonItemLinkControlStyle
    /// targets. Their GetTargetType results differ, so neither style stands in for the other.
    /// </summary>
    public class BarButtonItemLinkStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarButtonItemLink); }
    }
    public class BarButtonItemLinkTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// Derives from FrameworkContentElementStyle instead of TypedStyleBase, so it inherits that
    /// class's behaviour. The override below replaces the target type that class would report.
    /// </summary>
    public class BarButtonItemStyle : global::System.Windows.TypedStyles.FrameworkContentElementStyle {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarButtonItem); }
    }
    /// <summary>
    /// Matches the base choice of BarButtonItemStyle: both sit on the FrameworkContentElement
    /// family. Changing one base without the other would put the pair on different families.
    /// </summary>
    public class BarButtonItemTriggerExtension : global::System.Windows.TypedStyles.FrameworkContentElementTriggerExtension {
    }
    public class BarItemsControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarItemsControl); }
    }
    public class BarItemsControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class BarListItemLinkStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarListItemLink); }
    }
    public class BarListItemLinkTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class BarListItemStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarListItem); }
    }
    public class BarListItemTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class BarManagerStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarManager); }
    }
    public class BarManagerTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class BarSplitButtonItemLinkControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarSplitButtonItemLinkControl); }
    }
    public class BarSplitButtonItemLinkControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class BarSplitButtonItemLinkStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarSplitButtonItemLink); }
    }
    public class BarSplitButtonItemLinkTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class BarStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.Bar); }
    }
    public class BarSubItemLinkControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarSubItemLinkControl); }
    }
    public class BarSubItemLinkControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class BarSubItemLinkStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarSubItemLink); }
    }
    public class BarSubItemLinkTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// This is the second of the two styles here built on FrameworkContentElementStyle.
    /// BarSubItemTriggerExtension below keeps the matching FrameworkContentElementTriggerExtension
    /// base.
    /// </summary>
    public class BarSubItemStyle : global::System.Windows.TypedStyles.FrameworkContentElementStyle {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.BarSubItem); }
    }
    public class BarSubItemTriggerExtension : global::System.Windows.TypedStyles.FrameworkContentElementTriggerExtension {
    }
    /// <summary>
    /// Declared apart from BarStyle, with unrelated classes between them. Declaration order of
    /// classes in C# has no effect on compilation.
    /// </summary>
    public class BarTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class CustomizablePopupMenuBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.CustomizablePopupMenuBase); }
    }
    public class CustomizablePopupMenuBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// Unlike the other triggers here, it has no GalleryItem style beside it. It still inherits
    /// everything from TypedTriggerBaseExtension.
    /// </summary>
    public class GalleryItemTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class GalleryStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.Gallery); }
    }
    public class GalleryTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class PopupMenuBarControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.PopupMenuBarControl); }
    }
    public class PopupMenuBarControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// The only style in this file on the ContextMenuStyle family, so it inherits that class's
    /// behaviour. Only the target type is replaced with PopupMenu.
    /// </summary>
    public class PopupMenuStyle : global::System.Windows.Controls.TypedStyles.ContextMenuStyle {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.PopupMenu); }
    }
    /// <summary>
    /// Its ContextMenuTriggerExtension base matches the ContextMenuStyle base of PopupMenuStyle.
    /// </summary>
    public class PopupMenuTriggerExtension : global::System.Windows.Controls.TypedStyles.ContextMenuTriggerExtension {
    }
    public class ToolBarControlBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.ToolBarControlBase); }
    }
    public class ToolBarControlBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// The only style in this file with no trigger extension beside it.
    /// </summary>
    public class ToolBarControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        /// <summary>
        /// Returns ToolBarControl, a different Type from the ToolBarControlBase returned just
        /// above, so the two styles report distinct targets.
        /// </summary>
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Bars.ToolBarControl); }
    }
}
