/*
 * Retargets the label presentation base style to SeriesLabelPresentation by overriding
 * GetTargetType; all properties, and the empty trigger extension's members, come from the label
 * presentation base classes.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region SeriesLabelPresentationStyle
    public class SeriesLabelPresentationStyle : SeriesLabelPresentationBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(SeriesLabelPresentation);
        }
    }
    #endregion SeriesLabelPresentationStyle
    #region SeriesLabelPresentationTriggerExtension
    public class SeriesLabelPresentationTriggerExtension : SeriesLabelPresentationBaseTriggerExtension { }
    #endregion SeriesLabelPresentationTriggerExtension
}
