// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.Grid.TypedStyles {
    /// <summary>
    /// All seven styles here derive from TypedStyleBase, and each is paired with an empty
    /// TypedTriggerBaseExtension subclass. None declares anything beyond GetTargetType.
    /// </summary>
    public class BestFitRowControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        /// <summary>
        /// typeof is resolved at compile time, so the returned Type is never null and is the same
        /// on every call.
        /// </summary>
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Grid.BestFitRowControl); }
    }
    public class BestFitRowControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class ColumnHeaderLayoutBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Grid.ColumnHeaderLayoutBase); }
    }
    public class ColumnHeaderLayoutBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// Targets DataControlPopupMenu through TypedStyleBase directly, not through ContextMenuStyle
    /// as PopupMenuStyle in the Bars namespace does.
    /// </summary>
    public class DataControlPopupMenuStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Grid.DataControlPopupMenu); }
    }
    public class DataControlPopupMenuTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// GridColumnBaseStyle and GridColumnHeaderBaseStyle below are separate classes with separate
    /// targets. Neither derives from the other.
    /// </summary>
    public class GridColumnBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Grid.GridColumnBase); }
    }
    public class GridColumnBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class GridColumnHeaderBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Grid.GridColumnHeaderBase); }
    }
    public class GridColumnHeaderBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// Returns GridExpandButtonBase. Like every style here, the class is public and unsealed, so
    /// further styles can derive from it and override GetTargetType again.
    /// </summary>
    public class GridExpandButtonBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Grid.GridExpandButtonBase); }
    }
    public class GridExpandButtonBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// Returns LightweightBestFitControl, which is distinct from the BestFitRowControl target of
    /// the first style in this block.
    /// </summary>
    public class LightweightBestFitControlStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Grid.LightweightBestFitControl); }
    }
    /// <summary>
    /// Closes the block. Like its six siblings, it adds nothing to TypedTriggerBaseExtension.
    /// </summary>
    public class LightweightBestFitControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
}
