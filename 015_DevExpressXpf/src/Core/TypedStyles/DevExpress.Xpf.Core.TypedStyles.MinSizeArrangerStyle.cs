/*
 * Typed style for MinSizeArranger, built on DecoratorStyle. It reports that type as its target and
 * exposes MinChildHeight and MinChildWidth as double members, each paired with a _Source member
 * taking a MarkupExtension. The typed getters pass the property and typeof(MinSizeArranger) to
 * GetValue, and the setters call SetValue. The _Source members pass the same keys to GetSource_
 * and SetSource.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    public class MinSizeArrangerStyle : DecoratorStyle {
        /// <summary>
        /// Replaces the DecoratorStyle answer with the type that declares both keys below.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(MinSizeArranger);
        }
        /// <summary>
        /// double on MinChildHeightProperty. From XAML, text such as "20" converts to 20.0; no
        /// range check happens in this setter.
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
        /// Source form of MinChildHeightProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MinSizeArranger), "MinChildHeight")]
        public MarkupExtension MinChildHeight_Source {
            get {
                return GetSource_(MinSizeArranger.MinChildHeightProperty);
            }
            set {
                SetSource(MinSizeArranger.MinChildHeightProperty, value);
            }
        }
        /// <summary>
        /// Width counterpart of MinChildHeight, on MinChildWidthProperty. Keep the two keys
        /// distinct.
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
        /// <summary>
        /// Source form of MinChildWidthProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MinSizeArranger), "MinChildWidth")]
        public MarkupExtension MinChildWidth_Source {
            get {
                return GetSource_(MinSizeArranger.MinChildWidthProperty);
            }
            set {
                SetSource(MinSizeArranger.MinChildWidthProperty, value);
            }
        }
    }
}
