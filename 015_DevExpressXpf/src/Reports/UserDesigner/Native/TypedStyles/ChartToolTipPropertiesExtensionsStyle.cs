/*
 * Exposes the ShowToolTips dependency property from ChartToolTipPropertiesExtensions as a typed
 * style property. It has a literal form and a markup-extension form, both bound to one dependency
 * property.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
    using System.Windows;
    using System.Windows.Diagnostics;
    using System.Windows.Markup;
    using DevExpress.XtraCharts;
    using DevExpress.XtraCharts.Native;
    using DevExpress.Xpf.TypedStyles;

    /// <summary>
    /// Derives from TypedStyleBase directly and does not override GetTargetType, so whatever target
    /// the base supplies applies.
    /// </summary>
    public class ChartToolTipPropertiesExtensionsStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
        
        [DXTypedStyleDescription(typeof(ChartToolTipPropertiesExtensions), "ShowToolTips")]
        public ChartToolTip ShowToolTips {
            get {
                return this.GetValue<ChartToolTip>(ChartToolTipPropertiesExtensions.ShowToolTipsProperty, typeof(ChartToolTipPropertiesExtensions));
            }
            set {
                SetValue(ChartToolTipPropertiesExtensions.ShowToolTipsProperty, value);
            }
        }
        
        /// <summary>
        /// Holds a markup extension, such as a binding, that provides the ShowToolTips value. It
        /// uses the same dependency property as ShowToolTips.
        /// </summary>
        [DXTypedStyleDescription(typeof(ChartToolTipPropertiesExtensions), "ShowToolTips")]
        public System.Windows.Markup.MarkupExtension ShowToolTips_Source {
            get {
                return GetSource_(ChartToolTipPropertiesExtensions.ShowToolTipsProperty);
            }
            set {
                SetSource(ChartToolTipPropertiesExtensions.ShowToolTipsProperty, value);
            }
        }
    }
}
