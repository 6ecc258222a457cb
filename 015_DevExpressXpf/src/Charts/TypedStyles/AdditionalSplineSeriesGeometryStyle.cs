/*
 * Spline line geometry is styled through the line-geometry style with only the target type
 * overridden to AdditionalSplineSeriesGeometry; the trigger extension is an empty subclass of the
 * line trigger extension.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalSplineSeriesGeometryStyle
    public class AdditionalSplineSeriesGeometryStyle : AdditionalLineSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalSplineSeriesGeometry);
        }
    }
    #endregion AdditionalSplineSeriesGeometryStyle
    #region AdditionalSplineSeriesGeometryTriggerExtension
    public class AdditionalSplineSeriesGeometryTriggerExtension : AdditionalLineSeriesGeometryTriggerExtension { }
    #endregion AdditionalSplineSeriesGeometryTriggerExtension
}
