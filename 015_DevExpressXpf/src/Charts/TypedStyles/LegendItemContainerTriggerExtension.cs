/*
 * Trigger counterpart for LegendItemContainer, inheriting the DockPanel trigger members
 * LastChildFill and Dock unchanged.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region LegendItemContainerTriggerExtension
    public class LegendItemContainerTriggerExtension : System.Windows.Controls.TypedStyles.DockPanelTriggerExtension {}
    #endregion LegendItemContainerTriggerExtension
}
