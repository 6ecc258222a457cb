/*
 * Spline area geometry style inherits the area geometry style and overrides GetTargetType to
 * return AdditionalSplineAreaSeriesGeometry; neither the style nor the trigger extension adds
 * properties, so all settable values come from the strip-geometry base chain.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalSplineAreaSeriesGeometryStyle
    public class AdditionalSplineAreaSeriesGeometryStyle : AdditionalAreaSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalSplineAreaSeriesGeometry);
        }
    }
    #endregion AdditionalSplineAreaSeriesGeometryStyle
    #region AdditionalSplineAreaSeriesGeometryTriggerExtension
    public class AdditionalSplineAreaSeriesGeometryTriggerExtension : AdditionalAreaSeriesGeometryTriggerExtension { }
    #endregion AdditionalSplineAreaSeriesGeometryTriggerExtension
}
