// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.Core.TypedStyles {
    /// <summary>
    /// Every style in this block has only the GetTargetType override, which returns one fixed
    /// control type. All other behaviour comes from TypedStyleBase.
    /// </summary>
    public class BaseSurfacedAdornerStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.BaseSurfacedAdorner); }
    }
    /// <summary>
    /// Empty, like every trigger extension here. Its behaviour is that of
    /// TypedTriggerBaseExtension, and only its type name ties it to BaseSurfacedAdornerStyle.
    /// </summary>
    public class BaseSurfacedAdornerTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class ContentControlBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.ContentControlBase); }
    }
    public class ContentControlBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class DXContentPresenterStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.DXContentPresenter); }
    }
    public class DXContentPresenterTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// Built on TypedStyleBase, while DXWindowTriggerExtension below uses the Window family.
    /// Despite the shared DX window naming, the two are not a style/trigger pair.
    /// </summary>
    public class DXDialogWindowStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.DXDialogWindow); }
    }
    public class DXDialogWindowTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// The only class in this block on a different family: it derives from WindowTriggerExtension
    /// rather than TypedTriggerBaseExtension. No DXWindow style is declared beside it.
    /// </summary>
    public class DXWindowTriggerExtension : global::System.Windows.TypedStyles.WindowTriggerExtension {
    }
    public class DataContentPresenterStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.DataContentPresenter); }
    }
    public class DataContentPresenterTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// The only style in this block without a matching trigger extension. Its override returns
    /// DocumentPreviewBase on every call.
    /// </summary>
    public class DocumentPreviewBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.DocumentPreviewBase); }
    }
    public class OrderPanelBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.OrderPanelBase); }
    }
    public class OrderPanelBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class ScrollControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.ScrollControl); }
    }
    public class ScrollControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class ToggleStateButtonStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.ToggleStateButton); }
    }
    public class ToggleStateButtonTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class WindowContentHolderStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Core.WindowContentHolder); }
    }
    /// <summary>
    /// Empty like the others. Declaration order here only groups each style with its trigger and
    /// has no effect at runtime.
    /// </summary>
    public class WindowContentHolderTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
}
