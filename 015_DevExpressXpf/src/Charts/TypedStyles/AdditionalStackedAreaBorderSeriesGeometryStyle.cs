/*
 * Stacked area border geometry style derives directly from the area border style, alongside the
 * spline and step variants, and overrides just GetTargetType to report
 * AdditionalStackedAreaBorderSeriesGeometry; its trigger extension inherits everything from the
 * area border trigger extension.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalStackedAreaBorderSeriesGeometryStyle
    public class AdditionalStackedAreaBorderSeriesGeometryStyle : AdditionalAreaBorderSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalStackedAreaBorderSeriesGeometry);
        }
    }
    #endregion AdditionalStackedAreaBorderSeriesGeometryStyle
    #region AdditionalStackedAreaBorderSeriesGeometryTriggerExtension
    public class AdditionalStackedAreaBorderSeriesGeometryTriggerExtension : AdditionalAreaBorderSeriesGeometryTriggerExtension { }
    #endregion AdditionalStackedAreaBorderSeriesGeometryTriggerExtension
}
