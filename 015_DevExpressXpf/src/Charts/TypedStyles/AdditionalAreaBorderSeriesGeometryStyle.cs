/*
 * Styles for area-border geometry reuse the line-geometry style chain, so every property the line
 * style exposes is inherited and only the reported target type changes to
 * AdditionalAreaBorderSeriesGeometry.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalAreaBorderSeriesGeometryStyle
    public class AdditionalAreaBorderSeriesGeometryStyle : AdditionalLineSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalAreaBorderSeriesGeometry);
        }
    }
    #endregion AdditionalAreaBorderSeriesGeometryStyle
    #region AdditionalAreaBorderSeriesGeometryTriggerExtension
    public class AdditionalAreaBorderSeriesGeometryTriggerExtension : AdditionalLineSeriesGeometryTriggerExtension { }
    #endregion AdditionalAreaBorderSeriesGeometryTriggerExtension
}
