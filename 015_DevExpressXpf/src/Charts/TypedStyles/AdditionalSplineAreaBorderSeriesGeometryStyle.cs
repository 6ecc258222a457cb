/*
 * Spline area border styling reuses the area border style unchanged apart from the target type,
 * AdditionalSplineAreaBorderSeriesGeometry. The matching trigger extension declares no members,
 * and the spline stacked area border style derives from this class.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalSplineAreaBorderSeriesGeometryStyle
    public class AdditionalSplineAreaBorderSeriesGeometryStyle : AdditionalAreaBorderSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalSplineAreaBorderSeriesGeometry);
        }
    }
    #endregion AdditionalSplineAreaBorderSeriesGeometryStyle
    #region AdditionalSplineAreaBorderSeriesGeometryTriggerExtension
    public class AdditionalSplineAreaBorderSeriesGeometryTriggerExtension : AdditionalAreaBorderSeriesGeometryTriggerExtension { }
    #endregion AdditionalSplineAreaBorderSeriesGeometryTriggerExtension
}
