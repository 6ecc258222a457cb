/*
 * Gives styles for SizeLimitControl typed access to its initial height and width. It builds on
 * DecoratorStyle rather than the ControlStyle used by SpellCheckerControlBaseStyle. GetTargetType
 * supplies SizeLimitControl as the target. Each size appears as a double member plus a _Source
 * member that takes a MarkupExtension for the same dependency property.
 */
using System;
namespace DevExpress.Xpf.SpellChecker.Forms.TypedStyles {
    public class SizeLimitControlStyle : System.Windows.Controls.TypedStyles.DecoratorStyle {
        protected override Type GetTargetType() {
            return typeof(SizeLimitControl);
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SizeLimitControl), "InitialHeight")]
        public double InitialHeight {
            get { return GetValue<double>(SizeLimitControl.InitialHeightProperty, typeof(SizeLimitControl)); }
            set { SetValue(SizeLimitControl.InitialHeightProperty, value); }
        }
        /// <summary>
        /// InitialHeight_Source reads back through GetSource_, not GetValue, so it returns a
        /// MarkupExtension rather than a double.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SizeLimitControl), "InitialHeight")]
        public System.Windows.Markup.MarkupExtension InitialHeight_Source {
            get { return GetSource_(SizeLimitControl.InitialHeightProperty); }
            set { SetSource(SizeLimitControl.InitialHeightProperty, value); }
        }
        /// <summary>
        /// Width follows the height pattern, keyed by InitialWidthProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SizeLimitControl), "InitialWidth")]
        public double InitialWidth {
            get { return GetValue<double>(SizeLimitControl.InitialWidthProperty, typeof(SizeLimitControl)); }
            set { SetValue(SizeLimitControl.InitialWidthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SizeLimitControl), "InitialWidth")]
        public System.Windows.Markup.MarkupExtension InitialWidth_Source {
            get { return GetSource_(SizeLimitControl.InitialWidthProperty); }
            set { SetSource(SizeLimitControl.InitialWidthProperty, value); }
        }
    }
}
