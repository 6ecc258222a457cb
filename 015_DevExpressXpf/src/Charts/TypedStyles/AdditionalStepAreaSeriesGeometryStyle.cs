/*
 * Step area geometry style is a retargeting subclass of the area geometry style: it returns
 * AdditionalStepAreaSeriesGeometry from GetTargetType and adds no members; the trigger extension
 * is empty too.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalStepAreaSeriesGeometryStyle
    public class AdditionalStepAreaSeriesGeometryStyle : AdditionalAreaSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalStepAreaSeriesGeometry);
        }
    }
    #endregion AdditionalStepAreaSeriesGeometryStyle
    #region AdditionalStepAreaSeriesGeometryTriggerExtension
    public class AdditionalStepAreaSeriesGeometryTriggerExtension : AdditionalAreaSeriesGeometryTriggerExtension { }
    #endregion AdditionalStepAreaSeriesGeometryTriggerExtension
}
