/*
 * Trigger counterpart of TestInplaceEditorStyle on InplaceEditorBaseTriggerExtension; its one
 * IsEditorFocused property reads via GetValue and writes via SetValue, without a _Source
 * companion.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using DevExpress.Xpf.Editors.TypedStyles;
namespace DevExpress.Xpf.Editors.Native.TypedStyles {
    public class TestInplaceEditorTriggerExtension : InplaceEditorBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(TestInplaceEditor), "IsEditorFocused")]
        public bool IsEditorFocused {
            get { return GetValue<bool>(TestInplaceEditor.IsEditorFocusedProperty, typeof(TestInplaceEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Native.TestInplaceEditor.IsEditorFocusedProperty, value); }
        }
    }
}
