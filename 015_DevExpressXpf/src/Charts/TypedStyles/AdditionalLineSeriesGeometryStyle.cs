/*
 * The line-geometry style sits between the strip base and the area-border, range-area-border,
 * spline and step-line styles that derive from it; here it only retargets to
 * AdditionalLineSeriesGeometry.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalLineSeriesGeometryStyle
    public class AdditionalLineSeriesGeometryStyle : AdditionalStripSeriesGeometryBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalLineSeriesGeometry);
        }
    }
    #endregion AdditionalLineSeriesGeometryStyle
    #region AdditionalLineSeriesGeometryTriggerExtension
    public class AdditionalLineSeriesGeometryTriggerExtension : AdditionalStripSeriesGeometryBaseTriggerExtension { }
    #endregion AdditionalLineSeriesGeometryTriggerExtension
}
