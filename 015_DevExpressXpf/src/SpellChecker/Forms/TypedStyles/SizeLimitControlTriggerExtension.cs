/*
 * Trigger-side counterpart of SizeLimitControlStyle. It has the same two double members on
 * InitialHeightProperty and InitialWidthProperty and derives from DecoratorTriggerExtension, with
 * no _Source members and no target-type override.
 */
namespace DevExpress.Xpf.SpellChecker.Forms.TypedStyles {
    public class SizeLimitControlTriggerExtension : System.Windows.Controls.TypedStyles.DecoratorTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SizeLimitControl), "InitialHeight")]
        public double InitialHeight {
            get { return GetValue<double>(SizeLimitControl.InitialHeightProperty, typeof(SizeLimitControl)); }
            set { SetValue(SizeLimitControl.InitialHeightProperty, value); }
        }
        /// <summary>
        /// The owner type passed to GetValue is SizeLimitControl, the same type named in the
        /// attribute.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SizeLimitControl), "InitialWidth")]
        public double InitialWidth {
            get { return GetValue<double>(SizeLimitControl.InitialWidthProperty, typeof(SizeLimitControl)); }
            set { SetValue(SizeLimitControl.InitialWidthProperty, value); }
        }
    }
}
