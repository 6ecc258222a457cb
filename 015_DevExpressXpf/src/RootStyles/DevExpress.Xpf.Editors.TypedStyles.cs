// Root typed styles and triggers of the family that the fragment's styles derive from (missing from the fragment, written from those callers):
// each style names its target control, so that the setters of the styles built on it resolve; each trigger adds nothing to its base.
using System;

namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Each style in this block overrides only GetTargetType to return one fixed control type. Each
    /// trigger extension is an empty subclass of TypedTriggerBaseExtension.
    /// </summary>
    public class ActualPropertyProviderStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Editors.ActualPropertyProvider); }
    }
    public class ActualPropertyProviderTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class ButtonEditPropertyProviderStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Editors.ButtonEditPropertyProvider); }
    }
    public class ButtonEditPropertyProviderTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class DXSelectorStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Editors.DXSelector); }
    }
    public class DXSelectorTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// Returns InplaceEditorBase. XpfCellInplaceEditorBaseStyle below targets a separate type and
    /// does not inherit from this style.
    /// </summary>
    public class InplaceEditorBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Editors.InplaceEditorBase); }
    }
    public class InplaceEditorBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    public class PopupBaseEditPropertyProviderStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        /// <summary>
        /// Returns PopupBaseEditPropertyProvider, a different Type from ButtonEditPropertyProvider
        /// above. Each provider style reports its own target independently.
        /// </summary>
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Editors.PopupBaseEditPropertyProvider); }
    }
    public class PopupBaseEditPropertyProviderTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// No SearchControl style is declared in this block, so this is the one trigger here without a
    /// style partner.
    /// </summary>
    public class SearchControlTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
    /// <summary>
    /// The Type comes from typeof and is fixed at compile time, so renaming
    /// XpfCellInplaceEditorBase without updating this line would not compile.
    /// </summary>
    public class XpfCellInplaceEditorBaseStyle : global::DevExpress.Xpf.TypedStyles.TypedStyleBase {
        protected override Type GetTargetType() { return typeof(global::DevExpress.Xpf.Editors.XpfCellInplaceEditorBase); }
    }
    public class XpfCellInplaceEditorBaseTriggerExtension : global::DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
}
