/*
 * Supplies a style that targets ColorScalePanel and a matching trigger extension. Both add nothing
 * to the panel members inherited from PanelStyle and PanelTriggerExtension.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region ColorScalePanel
    public class ColorScalePanelStyle : PanelStyle {
        protected override System.Type GetTargetType() { return typeof(ColorScalePanel); }
    }
    public class ColorScalePanelTriggerExtension : PanelTriggerExtension { }
    #endregion ColorScalePanel
}
