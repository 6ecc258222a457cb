/*
 * Lets a typed style or trigger set RichEditControlProvider's RichEditControl dependency property,
 * which holds a RichEditControl reference. The style's getter reads through GetValue with the
 * provider type as owner, and its setter writes through SetValue; RichEditControl_Source takes a
 * MarkupExtension instead, so the control reference can come from markup rather than an object
 * value.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Utils;
using DevExpress.XtraRichEdit;
using DevExpress.Xpf.RichEdit;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.RichEdit.TypedStyles;

namespace DevExpress.Xpf.RichEdit.TypedStyles {
    public class RichEditControlProviderStyle : FrameworkElementStyle {
        protected override Type GetTargetType() {
            return typeof(RichEditControlProvider);
        }
        /// <summary>
        /// The reference is forwarded to SetValue as given; this wrapper does not reject null.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControlProvider), "RichEditControl")]
        public RichEditControl RichEditControl {
            get { return GetValue<RichEditControl>(RichEditControlProvider.RichEditControlProperty, typeof(RichEditControlProvider)); }
            set { SetValue(RichEditControlProvider.RichEditControlProperty, value); }
        }
        [DXTypedStyleDescription(typeof(RichEditControlProvider), "RichEditControl")]
        public MarkupExtension RichEditControl_Source {
            get { return GetSource_(RichEditControlProvider.RichEditControlProperty); }
            set { SetSource(RichEditControlProvider.RichEditControlProperty, value); }
        }
    }
    public class RichEditControlProviderTriggerExtension : FrameworkElementTriggerExtension {
        /// <summary>
        /// The trigger extension offers only the direct RichEditControl value, with no _Source
        /// member.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControlProvider), "RichEditControl")]
        public RichEditControl RichEditControl {
            get { return GetValue<RichEditControl>(RichEditControlProvider.RichEditControlProperty, typeof(RichEditControlProvider)); }
            set { SetValue(RichEditControlProvider.RichEditControlProperty, value); }
        }
    }
}
