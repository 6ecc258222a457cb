/*
 * Styles LegendItemContainer through the DockPanel typed style, so LastChildFill and Dock are
 * available and only the target type changes.
 */
using System.Windows.Controls;
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region LegendItemContainerStyle
    public class LegendItemContainerStyle : System.Windows.Controls.TypedStyles.DockPanelStyle {
        protected override System.Type GetTargetType() {
            return typeof(LegendItemContainer);
        }
    }
    #endregion LegendItemContainerStyle
}
