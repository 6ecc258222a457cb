/*
 * Targets NestedSizeLegendPanel with a style and a trigger extension derived from the Grid
 * versions. Neither adds properties of its own.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region NestedSizeLegendPanel
    public class NestedSizeLegendPanelStyle : GridStyle {
        protected override System.Type GetTargetType() { return typeof(NestedSizeLegendPanel); }
    }
    public class NestedSizeLegendPanelTriggerExtension : GridTriggerExtension { }
    #endregion NestedSizeLegendPanel
}
