/*
 * Typed style for TestInplaceEditor on InplaceEditorBaseStyle, with the same shape as
 * InplaceFilterEditorStyle. IsEditorFocused is a typed bool accessor over GetValue and SetValue,
 * and IsEditorFocused_Source takes a markup extension for the same dependency property.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Editors.TypedStyles;
namespace DevExpress.Xpf.Editors.Native.TypedStyles {
    public class TestInplaceEditorStyle : InplaceEditorBaseStyle {
        protected override Type GetTargetType() {
            return typeof(TestInplaceEditor);
        }
        [DXTypedStyleDescription(typeof(TestInplaceEditor), "IsEditorFocused")]
        public bool IsEditorFocused {
            get { return GetValue<bool>(TestInplaceEditor.IsEditorFocusedProperty, typeof(TestInplaceEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Native.TestInplaceEditor.IsEditorFocusedProperty, value); }
        }
        /// <summary>
        /// Markup-extension counterpart of IsEditorFocused, read and written through GetSource_ and
        /// SetSource.
        /// </summary>
        [DXTypedStyleDescription(typeof(TestInplaceEditor), "IsEditorFocused")]
        public MarkupExtension IsEditorFocused_Source { get { return GetSource_(TestInplaceEditor.IsEditorFocusedProperty); } set { SetSource(TestInplaceEditor.IsEditorFocusedProperty, value); } }
    }
}
