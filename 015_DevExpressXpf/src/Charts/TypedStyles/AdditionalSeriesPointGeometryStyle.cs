/*
 * Point-geometry style derives from the geometry base style and returns
 * AdditionalSeriesPointGeometry as its target; the bar-point and highlighted-point styles build on
 * it, each again only changing the target type.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalSeriesPointGeometryStyle
    public class AdditionalSeriesPointGeometryStyle : AdditionalSeriesGeometryBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalSeriesPointGeometry);
        }
    }
    #endregion AdditionalSeriesPointGeometryStyle
    #region AdditionalSeriesPointGeometryTriggerExtension
    public class AdditionalSeriesPointGeometryTriggerExtension : AdditionalSeriesGeometryBaseTriggerExtension { }
    #endregion AdditionalSeriesPointGeometryTriggerExtension
}
