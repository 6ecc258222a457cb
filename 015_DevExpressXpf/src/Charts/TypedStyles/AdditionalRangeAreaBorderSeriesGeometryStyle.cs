/*
 * Range-area border geometry is styled as a line: the class inherits the line-geometry style and
 * overrides only the target type. Its trigger extension likewise derives from the line trigger
 * extension without additions.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalRangeAreaBorderSeriesGeometryStyle
    public class AdditionalRangeAreaBorderSeriesGeometryStyle : AdditionalLineSeriesGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalRangeAreaBorderSeriesGeometry);
        }
    }
    #endregion AdditionalRangeAreaBorderSeriesGeometryStyle
    #region AdditionalRangeAreaBorderSeriesGeometryTriggerExtension
    public class AdditionalRangeAreaBorderSeriesGeometryTriggerExtension : AdditionalLineSeriesGeometryTriggerExtension { }
    #endregion AdditionalRangeAreaBorderSeriesGeometryTriggerExtension
}
