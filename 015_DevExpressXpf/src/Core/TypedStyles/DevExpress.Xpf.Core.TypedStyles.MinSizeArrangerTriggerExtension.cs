/*
 * Trigger counterpart of MinSizeArrangerStyle. It offers MinChildHeight and MinChildWidth as typed
 * double members only, through the same GetValue and SetValue calls on MinSizeArranger's keys.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    public class MinSizeArrangerTriggerExtension : DecoratorTriggerExtension {
        /// <summary>
        /// Height value for triggers. The setter passes it on with no range check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MinSizeArranger), "MinChildHeight")]
        public double MinChildHeight {
            get {
                return this.GetValue<double>(MinSizeArranger.MinChildHeightProperty, typeof(MinSizeArranger));
            }
            set {
                SetValue(MinSizeArranger.MinChildHeightProperty, value);
            }
        }
        /// <summary>
        /// Width value for triggers, on MinChildWidthProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MinSizeArranger), "MinChildWidth")]
        public double MinChildWidth {
            get {
                return this.GetValue<double>(MinSizeArranger.MinChildWidthProperty, typeof(MinSizeArranger));
            }
            set {
                SetValue(MinSizeArranger.MinChildWidthProperty, value);
            }
        }
    }
}
