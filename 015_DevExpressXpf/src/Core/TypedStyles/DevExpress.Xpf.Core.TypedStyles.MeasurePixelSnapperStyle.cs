/*
 * Typed style for MeasurePixelSnapper, built on DecoratorStyle. It reports that type as its target
 * and exposes SnapperTypeProperty twice. The typed member uses GetValue with
 * typeof(MeasurePixelSnapper) and SetValue, and the _Source member uses GetSource_ and SetSource
 * on the same key. The key belongs to MeasurePixelSnapper, not to
 * MeasurePixelSnapperContentControl, even though the two share the name.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    public class MeasurePixelSnapperStyle : DecoratorStyle {
        protected override System.Type GetTargetType() {
            return typeof(MeasurePixelSnapper);
        }
        /// <summary>
        /// Typed view of MeasurePixelSnapper.SnapperTypeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MeasurePixelSnapper), "SnapperType")]
        public SnapperType SnapperType {
            get {
                return this.GetValue<SnapperType>(MeasurePixelSnapper.SnapperTypeProperty, typeof(MeasurePixelSnapper));
            }
            set {
                SetValue(MeasurePixelSnapper.SnapperTypeProperty, value);
            }
        }
        /// <summary>
        /// Source view of the same key. Change both members together.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MeasurePixelSnapper), "SnapperType")]
        public MarkupExtension SnapperType_Source {
            get {
                return GetSource_(MeasurePixelSnapper.SnapperTypeProperty);
            }
            set {
                SetSource(MeasurePixelSnapper.SnapperTypeProperty, value);
            }
        }
    }
}
