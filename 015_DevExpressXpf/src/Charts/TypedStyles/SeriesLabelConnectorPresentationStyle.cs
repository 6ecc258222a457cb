/*
 * Series label connector presentations are styled directly from the chart element base style,
 * outside the geometry chains; the override returns SeriesLabelConnectorPresentation, and neither
 * class adds properties of its own.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region SeriesLabelConnectorPresentationStyle
    public class SeriesLabelConnectorPresentationStyle : ChartElementBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(SeriesLabelConnectorPresentation);
        }
    }
    #endregion SeriesLabelConnectorPresentationStyle
    #region SeriesLabelConnectorPresentationTriggerExtension
    public class SeriesLabelConnectorPresentationTriggerExtension : ChartElementBaseTriggerExtension { }
    #endregion SeriesLabelConnectorPresentationTriggerExtension
}
