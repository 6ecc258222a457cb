/*
 * Lists MarginAdder's Margin1 and Margin2 as nullable Thickness members on a trigger extension.
 * Unlike MarginAdderStyle it has no _Source counterparts, so each entry is a plain value handed to
 * the base SetValue.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
    public class MarginAdderTriggerExtension : TypedTriggerBaseExtension {
        [DXTypedStyleDescription(typeof(MarginAdder), "Margin1")]
        public Thickness? Margin1 {
            get { return GetValue<Thickness?>(MarginAdder.Margin1Property, typeof(MarginAdder)); }
            set { SetValue(MarginAdder.Margin1Property, value); }
        }
        [DXTypedStyleDescription(typeof(MarginAdder), "Margin2")]
        public Thickness? Margin2 {
            get { return GetValue<Thickness?>(MarginAdder.Margin2Property, typeof(MarginAdder)); }
            set { SetValue(MarginAdder.Margin2Property, value); }
        }
    }
}
