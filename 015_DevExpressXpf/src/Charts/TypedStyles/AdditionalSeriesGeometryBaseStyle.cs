/*
 * Root of the additional-series-geometry style chain, attached to the chart element base style;
 * every other geometry style here derives from it, directly or through the point or strip styles.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalSeriesGeometryBaseStyle
    public class AdditionalSeriesGeometryBaseStyle : ChartElementBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalSeriesGeometryBase);
        }
    }
    #endregion AdditionalSeriesGeometryBaseStyle
    #region AdditionalSeriesGeometryBaseTriggerExtension
    public class AdditionalSeriesGeometryBaseTriggerExtension : ChartElementBaseTriggerExtension { }
    #endregion AdditionalSeriesGeometryBaseTriggerExtension
}
