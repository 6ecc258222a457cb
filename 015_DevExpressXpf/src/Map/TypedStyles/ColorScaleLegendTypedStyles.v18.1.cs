/*
 * Retargets the ColorLegend style to ColorScaleLegend by overriding GetTargetType. The style and
 * the trigger extension add no properties beyond those they inherit.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region ColorScaleLegend

    public class ColorScaleLegendStyle : ColorLegendStyle {
        protected override System.Type GetTargetType() { return typeof(ColorScaleLegend); }
    }
    public class ColorScaleLegendTriggerExtension : ColorLegendTriggerExtension { }
    #endregion ColorScaleLegend
}
