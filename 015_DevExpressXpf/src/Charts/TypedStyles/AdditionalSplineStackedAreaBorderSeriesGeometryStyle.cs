/*
 * Deepest style in this area-border chain: spline stacked area border derives from spline area
 * border, then area border, line, strip base and geometry base. Only the returned target type
 * differs at this level, and the trigger extension mirrors the chain.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalSplineStackedAreaBorderSeriesGeometryStyle
    public class AdditionalSplineStackedAreaBorderSeriesGeometryStyle : AdditionalSplineAreaBorderSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalSplineStackedAreaBorderSeriesGeometry);
        }
    }
    #endregion AdditionalSplineStackedAreaBorderSeriesGeometryStyle
    #region AdditionalSplineStackedAreaBorderSeriesGeometryTriggerExtension
    public class AdditionalSplineStackedAreaBorderSeriesGeometryTriggerExtension : AdditionalSplineAreaBorderSeriesGeometryTriggerExtension { }
    #endregion AdditionalSplineStackedAreaBorderSeriesGeometryTriggerExtension
}
