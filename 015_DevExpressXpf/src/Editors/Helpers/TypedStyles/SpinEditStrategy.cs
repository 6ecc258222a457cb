/*
 * Exposes MVVMFocusBehavior's IsFocused value to typed styles and triggers. The style class can
 * hold either a plain bool or a markup extension for it, while the trigger class takes only a
 * plain bool. Every member routes reads and writes through the base class's GetValue/SetValue, or
 * GetSource_/SetSource, keyed by MVVMFocusBehavior.IsFocusedProperty, so all of them address the
 * same property.
 */
namespace DevExpress.Xpf.Editors.Helpers.TypedStyles {
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Controls.TypedStyles;
    using System.Runtime.CompilerServices;
    using System.Windows;
    using DevExpress.Xpf.Editors;
    using DevExpress.Xpf.Editors.Helpers;

    /// <summary>
    /// Unlike the other style classes here, it derives from TypedStyleBase and does not override
    /// GetTargetType.
    /// </summary>
    public class MVVMFocusBehaviorStyle : TypedStyleBase {
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior), "IsFocused")]
        public bool IsFocused { get { return GetValue<bool>(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior.IsFocusedProperty, typeof(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior)); } set { SetValue(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior.IsFocusedProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior), "IsFocused")]
        public MarkupExtension IsFocused_Source { get { return GetSource_(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior.IsFocusedProperty); } set { SetSource(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior.IsFocusedProperty, value); } }
    }

    public class MVVMFocusBehaviorTriggerExtension : TypedTriggerBaseExtension {
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior), "IsFocused")]
        public bool IsFocused { get { return GetValue<bool>(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior.IsFocusedProperty, typeof(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior)); } set { SetValue(DevExpress.Xpf.Editors.Helpers.MVVMFocusBehavior.IsFocusedProperty, value); } }
    }
}
