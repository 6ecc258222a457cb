/*
 * Narrows the highlighted-point geometry style to bar series: the override reports
 * AdditionalBarSeriesHighlightedPointGeometry as the target, while properties come from the
 * highlighted-point, point and geometry-base styles above it. The trigger extension only mirrors
 * that inheritance.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalBarSeriesHighlightedPointGeometryStyle
    public class AdditionalBarSeriesHighlightedPointGeometryStyle : AdditionalSeriesHighlightedPointGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalBarSeriesHighlightedPointGeometry);
        }
    }
    #endregion AdditionalBarSeriesHighlightedPointGeometryStyle
    #region AdditionalBarSeriesHighlightedPointGeometryTriggerExtension
    public class AdditionalBarSeriesHighlightedPointGeometryTriggerExtension : AdditionalSeriesHighlightedPointGeometryTriggerExtension { }
    #endregion AdditionalBarSeriesHighlightedPointGeometryTriggerExtension
}
