/*
 * Typed style for InplaceFilterEditor built on InplaceEditorBaseStyle. It adds IsEditorFocused as
 * a typed bool accessor over GetValue and SetValue, and as IsEditorFocused_Source, which gets or
 * sets a MarkupExtension for the same dependency property.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Editors.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class InplaceFilterEditorStyle : InplaceEditorBaseStyle {
        protected override Type GetTargetType() {
            return typeof(InplaceFilterEditor);
        }
        [DXTypedStyleDescription(typeof(InplaceFilterEditor), "IsEditorFocused")]
        public bool IsEditorFocused {
            get { return GetValue<bool>(InplaceFilterEditor.IsEditorFocusedProperty, typeof(InplaceFilterEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.InplaceFilterEditor.IsEditorFocusedProperty, value); }
        }
        /// <summary>
        /// Supplies focus state through a markup extension, such as a binding, instead of a fixed
        /// bool.
        /// </summary>
        [DXTypedStyleDescription(typeof(InplaceFilterEditor), "IsEditorFocused")]
        public MarkupExtension IsEditorFocused_Source { get { return GetSource_(InplaceFilterEditor.IsEditorFocusedProperty); } set { SetSource(InplaceFilterEditor.IsEditorFocusedProperty, value); } }
    }
}
