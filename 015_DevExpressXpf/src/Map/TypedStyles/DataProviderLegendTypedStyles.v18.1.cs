/*
 * Targets DataProviderLegend with a style and a trigger extension that add no properties. They sit
 * between the legend base classes and ItemsLayerLegend in the hierarchy.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region DataProviderLegend
    public class DataProviderLegendStyle : MapLegendBaseStyle {
        protected override System.Type GetTargetType() { return typeof(DataProviderLegend); }
    }
    public class DataProviderLegendTriggerExtension : MapLegendBaseTriggerExtension { }
    #endregion DataProviderLegend
}
