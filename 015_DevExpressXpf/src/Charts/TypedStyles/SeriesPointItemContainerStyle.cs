/*
 * SeriesPointItemContainer is styled through the panel typed style that DockPanelStyle also
 * derives from; only GetTargetType is overridden and the trigger extension declares nothing, so
 * every member comes from the panel classes.
 */
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using Description = System.ComponentModel.DescriptionAttribute;

namespace DevExpress.Xpf.Charts.TypedStyles {
    #region SeriesPointItemContainerStyle
    public class SeriesPointItemContainerStyle : System.Windows.Controls.TypedStyles.PanelStyle {
        protected override System.Type GetTargetType() {
            return typeof(SeriesPointItemContainer);
        }
    }
    #endregion SeriesPointItemContainerStyle
    #region SeriesPointItemContainerTriggerExtension
    public class SeriesPointItemContainerTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension { 
    }
    #endregion SeriesPointItemContainerTriggerExtension
}
