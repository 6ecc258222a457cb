// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.Scheduling.Panels.TypedStyles {
    public class ControlIScrollPanelStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Scheduling.Panels.ControlIScrollPanel); }
    }
    public class ControlIScrollPanelTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class RotatablePanelBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Scheduling.Panels.RotatablePanelBase); }
    }
    public class RotatablePanelBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
}
