/*
 * Step line geometry shares the line-geometry style; the override reports
 * AdditionalStepLineSeriesGeometry as the target type, and the trigger extension derives from the
 * line trigger extension with nothing added.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalStepLineSeriesGeometryStyle
    public class AdditionalStepLineSeriesGeometryStyle : AdditionalLineSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalStepLineSeriesGeometry);
        }
    }
    #endregion AdditionalStepLineSeriesGeometryStyle
    #region AdditionalStepLineSeriesGeometryTriggerExtension
    public class AdditionalStepLineSeriesGeometryTriggerExtension : AdditionalLineSeriesGeometryTriggerExtension { }
    #endregion AdditionalStepLineSeriesGeometryTriggerExtension
}
