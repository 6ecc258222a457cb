/*
 * Bar-series point geometry gets its typed style from the generic point-geometry style; only
 * GetTargetType changes, so a style written against it applies to AdditionalBarSeriesPointGeometry
 * elements. The empty trigger extension follows the same hierarchy.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalBarSeriesPointGeometryStyle
    public class AdditionalBarSeriesPointGeometryStyle : AdditionalSeriesPointGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalBarSeriesPointGeometry);
        }
    }
    #endregion AdditionalBarSeriesPointGeometryStyle
    #region AdditionalBarSeriesPointGeometryTriggerExtension
    public class AdditionalBarSeriesPointGeometryTriggerExtension : AdditionalSeriesPointGeometryTriggerExtension { }
    #endregion AdditionalBarSeriesPointGeometryTriggerExtension
}
