/*
 * Highlighted-point geometry style extends the point-geometry style and retargets it to
 * AdditionalSeriesHighlightedPointGeometry, so highlighted points accept the same typed properties
 * as ordinary points; the bar variant derives from this one.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalSeriesHighlightedPointGeometryStyle
    public class AdditionalSeriesHighlightedPointGeometryStyle : AdditionalSeriesPointGeometryStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalSeriesHighlightedPointGeometry);
        }
    }
    #endregion AdditionalSeriesHighlightedPointGeometryStyle
    #region AdditionalSeriesHighlightedPointGeometryTriggerExtension
    public class AdditionalSeriesHighlightedPointGeometryTriggerExtension : AdditionalSeriesPointGeometryTriggerExtension { }
    #endregion AdditionalSeriesHighlightedPointGeometryTriggerExtension
}
