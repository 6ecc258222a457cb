// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.WindowsUI.Base.TypedStyles {
    public class veContentControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.WindowsUI.Base.veContentControl); }
    }
    public class veContentControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class veContentSelectorItemTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class veHeaderedContentControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.WindowsUI.Base.veHeaderedContentControl); }
    }
    public class veHeaderedContentControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class veHeaderedContentSelectorItemStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.WindowsUI.Base.veHeaderedContentSelectorItem); }
    }
    public class veItemsControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.WindowsUI.Base.veItemsControl); }
    }
    public class veItemsControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class veSelectorStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.WindowsUI.Base.veSelector); }
    }
    public class veSelectorTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
}
