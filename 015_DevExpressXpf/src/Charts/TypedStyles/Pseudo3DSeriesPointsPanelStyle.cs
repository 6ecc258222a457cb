/*
 * Pseudo3DSeriesPointsPanel is styled through the simple panel style, differing only in the type
 * GetTargetType reports; the trigger extension is an empty subclass.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region Pseudo3DSeriesPointsPanelStyle
    public class Pseudo3DSeriesPointsPanelStyle : SimplePanelStyle {
        protected override System.Type GetTargetType() {
            return typeof(Pseudo3DSeriesPointsPanel);
        }
    }
    #endregion Pseudo3DSeriesPointsPanelStyle
    #region Pseudo3DSeriesPointsPanelTriggerExtension
    public class Pseudo3DSeriesPointsPanelTriggerExtension : SimplePanelTriggerExtension { }
    #endregion Pseudo3DSeriesPointsPanelTriggerExtension
}
