// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AnnotationThumbStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Charts.AnnotationThumb); }
    }
}
