/*
 * Typed style class that reports LegendsPanel as its target type; all its properties come from
 * ChartItemsPanelBaseStyle.
 */
using System;
namespace DevExpress.Xpf.Charts.TypedStyles {
    using DevExpress.Xpf.TypedStyles;

    public class LegendsPanelStyle : ChartItemsPanelBaseStyle {
        protected override Type GetTargetType() { return typeof(LegendsPanel); }
    }
}
