/*
 * Lets a style for CustomDictionaryControl set its cancel command, OK command and text.
 * GetTargetType narrows the target from SpellCheckerControlBase, which the base style returns, to
 * CustomDictionaryControl. Each control property appears twice. One member is typed and forwards
 * to GetValue<T> and SetValue. The other is a _Source member that exchanges a MarkupExtension
 * through GetSource_ and SetSource. Both are keyed by the same dependency property.
 */
using System;
namespace DevExpress.Xpf.SpellChecker.Forms.TypedStyles {
    public class CustomDictionaryControlStyle : SpellCheckerControlBaseStyle {
        protected override Type GetTargetType() {
            return typeof(CustomDictionaryControl);
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CustomDictionaryControl), "CancelCommand")]
        public System.Windows.Input.ICommand CancelCommand {
            get { return GetValue<System.Windows.Input.ICommand>(CustomDictionaryControl.CancelCommandProperty, typeof(CustomDictionaryControl)); }
            set { SetValue(CustomDictionaryControl.CancelCommandProperty, value); }
        }
        /// <summary>
        /// CancelCommand_Source carries the same description as CancelCommand, so both members
        /// address CancelCommandProperty: one takes an ICommand, the other a markup extension that
        /// supplies it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CustomDictionaryControl), "CancelCommand")]
        public System.Windows.Markup.MarkupExtension CancelCommand_Source {
            get { return GetSource_(CustomDictionaryControl.CancelCommandProperty); }
            set { SetSource(CustomDictionaryControl.CancelCommandProperty, value); }
        }
        /// <summary>
        /// OkCommand mirrors the cancel pair, keyed by OkCommandProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CustomDictionaryControl), "OkCommand")]
        public System.Windows.Input.ICommand OkCommand {
            get { return GetValue<System.Windows.Input.ICommand>(CustomDictionaryControl.OkCommandProperty, typeof(CustomDictionaryControl)); }
            set { SetValue(CustomDictionaryControl.OkCommandProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CustomDictionaryControl), "OkCommand")]
        public System.Windows.Markup.MarkupExtension OkCommand_Source {
            get { return GetSource_(CustomDictionaryControl.OkCommandProperty); }
            set { SetSource(CustomDictionaryControl.OkCommandProperty, value); }
        }
        /// <summary>
        /// Text is a plain string; Text_Source below is its markup-extension counterpart on
        /// TextProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CustomDictionaryControl), "Text")]
        public string Text {
            get { return GetValue<string>(CustomDictionaryControl.TextProperty, typeof(CustomDictionaryControl)); }
            set { SetValue(CustomDictionaryControl.TextProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CustomDictionaryControl), "Text")]
        public System.Windows.Markup.MarkupExtension Text_Source {
            get { return GetSource_(CustomDictionaryControl.TextProperty); }
            set { SetSource(CustomDictionaryControl.TextProperty, value); }
        }
    }
}
