/*
 * Trigger-side counterpart of the ShowToolTips style. It offers only the literal ChartToolTip
 * value, with no markup-extension form.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
    using System.Windows;
    using System.Windows.Markup;
    using DevExpress.XtraCharts;
    using DevExpress.XtraCharts.Native;
    using DevExpress.Xpf.TypedStyles;
    
    
    /// <summary>
    /// Reads with the owner type ChartToolTipPropertiesExtensions passed alongside the property,
    /// and writes straight to that property.
    /// </summary>
    public class ChartToolTipPropertiesExtensionsTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
        
        [DXTypedStyleDescription(typeof(ChartToolTipPropertiesExtensions), "ShowToolTips")]
        public ChartToolTip ShowToolTips {
            get {
                return this.GetValue<ChartToolTip>(ChartToolTipPropertiesExtensions.ShowToolTipsProperty, typeof(ChartToolTipPropertiesExtensions));
            }
            set {
                SetValue(ChartToolTipPropertiesExtensions.ShowToolTipsProperty, value);
            }
        }
    }
}
