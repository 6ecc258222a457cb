/*
 * Gives a typed style the two Thickness properties of MarginAdder. Each one appears as a pair: a
 * nullable Thickness value member and a MarkupExtension source member, both keyed by the same
 * dependency property. Values go through GetValue and SetValue, and sources go through GetSource_
 * and SetSource. A setter in markup can therefore hold either a literal margin or an extension in
 * its place.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
    public class MarginAdderStyle : TypedStyleBase {
        [DXTypedStyleDescription(typeof(MarginAdder), "Margin1")]
        public Thickness? Margin1 {
            get { return GetValue<Thickness?>(MarginAdder.Margin1Property, typeof(MarginAdder)); }
            set { SetValue(MarginAdder.Margin1Property, value); }
        }
        /// <summary>
        /// Shares its attribute and dependency property with Margin1. The two differ only in
        /// whether the base class stores a value or a markup extension.
        /// </summary>
        [DXTypedStyleDescription(typeof(MarginAdder), "Margin1")]
        public MarkupExtension Margin1_Source {
            get { return GetSource_(MarginAdder.Margin1Property); }
            set { SetSource(MarginAdder.Margin1Property, value); }
        }
        [DXTypedStyleDescription(typeof(MarginAdder), "Margin2")]
        public Thickness? Margin2 {
            get { return GetValue<Thickness?>(MarginAdder.Margin2Property, typeof(MarginAdder)); }
            set { SetValue(MarginAdder.Margin2Property, value); }
        }
        [DXTypedStyleDescription(typeof(MarginAdder), "Margin2")]
        public MarkupExtension Margin2_Source {
            get { return GetSource_(MarginAdder.Margin2Property); }
            set { SetSource(MarginAdder.Margin2Property, value); }
        }
    }
}
