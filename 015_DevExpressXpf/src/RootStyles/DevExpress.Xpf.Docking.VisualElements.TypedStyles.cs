// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
    public class AppearanceControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class CaptionControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Docking.VisualElements.CaptionControl); }
    }
    public class ControlBoxButtonStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Docking.VisualElements.ControlBoxButton); }
    }
    public class ControlBoxButtonTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class ScrollablePanelStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Docking.VisualElements.ScrollablePanel); }
    }
    public class ScrollablePanelTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class psvContentPresenterStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Docking.VisualElements.psvContentPresenter); }
    }
    public class psvContentPresenterTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
}
