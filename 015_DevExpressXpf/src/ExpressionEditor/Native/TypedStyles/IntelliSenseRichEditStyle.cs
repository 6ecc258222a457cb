/*
 * Wraps the PopupIsOpen property of IntelliSenseRichEdit for typed styles. PopupIsOpen passes a
 * plain bool and PopupIsOpen_Source passes a MarkupExtension, both keyed by the same
 * PopupIsOpenProperty.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.RichEdit.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.ExpressionEditor.Native.TypedStyles {

    public class IntelliSenseRichEditStyle : RichEditControlStyle {
        /// <summary>
        /// Reports IntelliSenseRichEdit as the style's target, while the class keeps every member
        /// it inherits from RichEditControlStyle.
        /// </summary>
        protected override Type GetTargetType() { return typeof(IntelliSenseRichEdit); }
        [DXTypedStyleDescription(typeof(IntelliSenseRichEdit), "PopupIsOpen")]
        public bool PopupIsOpen {
            get { return GetValue<bool>(IntelliSenseRichEdit.PopupIsOpenProperty, typeof(IntelliSenseRichEdit)); }
            set { SetValue(IntelliSenseRichEdit.PopupIsOpenProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IntelliSenseRichEdit), "PopupIsOpen")]
        public MarkupExtension PopupIsOpen_Source {
            get { return GetSource_(IntelliSenseRichEdit.PopupIsOpenProperty); }
            set { SetSource(IntelliSenseRichEdit.PopupIsOpenProperty, value); }
        }
    }
}
