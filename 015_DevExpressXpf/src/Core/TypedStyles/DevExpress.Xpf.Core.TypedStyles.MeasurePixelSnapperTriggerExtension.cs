/*
 * Trigger counterpart of MeasurePixelSnapperStyle. It exposes only the typed SnapperType member,
 * reading and writing MeasurePixelSnapper.SnapperTypeProperty through GetValue and SetValue.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    public class MeasurePixelSnapperTriggerExtension : DecoratorTriggerExtension {
        /// <summary>
        /// There is no MarkupExtension form here, so triggers take a plain SnapperType value.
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
    }
}
