/*
 * Step area border geometry uses the area border style as is, overriding GetTargetType to return
 * AdditionalStepAreaBorderSeriesGeometry. The empty trigger extension keeps the trigger hierarchy
 * parallel to the style hierarchy.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalStepAreaBorderSeriesGeometryStyle
    public class AdditionalStepAreaBorderSeriesGeometryStyle : AdditionalAreaBorderSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalStepAreaBorderSeriesGeometry);
        }
    }
    #endregion AdditionalStepAreaBorderSeriesGeometryStyle
    #region AdditionalStepAreaBorderSeriesGeometryTriggerExtension
    public class AdditionalStepAreaBorderSeriesGeometryTriggerExtension : AdditionalAreaBorderSeriesGeometryTriggerExtension { }
    #endregion AdditionalStepAreaBorderSeriesGeometryTriggerExtension
}
