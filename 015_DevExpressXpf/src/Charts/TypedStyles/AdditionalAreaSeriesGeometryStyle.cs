/*
 * Gives AdditionalAreaSeriesGeometry a typed style by subclassing the strip-geometry base style
 * and overriding the target type; the trigger extension adds nothing and inherits every
 * strip-geometry trigger member.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalAreaSeriesGeometryStyle
    public class AdditionalAreaSeriesGeometryStyle : AdditionalStripSeriesGeometryBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalAreaSeriesGeometry);
        }
    }
    #endregion AdditionalAreaSeriesGeometryStyle
    #region AdditionalAreaSeriesGeometryTriggerExtension
    public class AdditionalAreaSeriesGeometryTriggerExtension : AdditionalStripSeriesGeometryBaseTriggerExtension { }
    #endregion AdditionalAreaSeriesGeometryTriggerExtension
}
