/*
 * Trigger counterpart of InplaceFilterEditorStyle, deriving from
 * InplaceEditorBaseTriggerExtension; its single IsEditorFocused property reads through GetValue
 * and writes through SetValue, with no _Source companion.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using DevExpress.Xpf.Editors.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class InplaceFilterEditorTriggerExtension : InplaceEditorBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(InplaceFilterEditor), "IsEditorFocused")]
        public bool IsEditorFocused {
            get { return GetValue<bool>(InplaceFilterEditor.IsEditorFocusedProperty, typeof(InplaceFilterEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.InplaceFilterEditor.IsEditorFocusedProperty, value); }
        }
    }
}
