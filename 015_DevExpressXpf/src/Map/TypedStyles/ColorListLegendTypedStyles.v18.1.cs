/*
 * Retargets ColorLegendStyle to ColorListLegend and keeps every inherited ColorLegend property.
 * The trigger extension adds nothing.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region ColorListLegend
    public class ColorListLegendStyle : ColorLegendStyle {
        protected override System.Type GetTargetType() { return typeof(ColorListLegend); }
    }
    public class ColorListLegendTriggerExtension : ColorLegendTriggerExtension { }
    #endregion ColorListLegend
}
