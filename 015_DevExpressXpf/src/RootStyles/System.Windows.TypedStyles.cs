// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace System.Windows.TypedStyles {
    public class ContentElementStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::System.Windows.ContentElement); }
    }
    public class FrameworkElementStyle : global::System.Windows.TypedStyles.UIElementStyle {
        protected override Type GetTargetType() { return typeof(global::System.Windows.FrameworkElement); }
    }
    public class FrameworkElementTriggerExtension : global::System.Windows.TypedStyles.UIElementTriggerExtension {
    }
    public class UIElementStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::System.Windows.UIElement); }
    }
    public class UIElementTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class WindowStyle : global::System.Windows.Controls.TypedStyles.ContentControlStyle {
        protected override Type GetTargetType() { return typeof(global::System.Windows.Window); }
    }
    public class WindowTriggerExtension : global::System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
    }
}
