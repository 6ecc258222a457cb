// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.DocumentViewer.TypedStyles {
    public class DXScrollViewerStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.DocumentViewer.DXScrollViewer); }
    }
    public class DXScrollViewerTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class DocumentPresenterControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.DocumentViewer.DocumentPresenterControl); }
    }
    public class DocumentPresenterControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class SearchControlContainerStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.DocumentViewer.SearchControlContainer); }
    }
    public class SearchControlContainerTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
}
