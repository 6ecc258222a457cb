/*
 * NavigationLayer gets a typed style and trigger exposing one added property, ChartControl. The
 * style offers it both as a typed ChartControl value and as ChartControl_Source, a markup
 * extension keyed by the same NavigationLayer.ChartControlProperty; the trigger extension repeats
 * only the typed property. Both classes build on the WPF control typed style and trigger classes
 * and pass NavigationLayer as the owner type to GetValue.
 */
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Diagram.TypedStyles;
using Description = System.ComponentModel.DescriptionAttribute;
using System.ComponentModel;
using System.Windows;

namespace DevExpress.Xpf.Charts.TypedStyles {
    #region NavigationLayerStyle
    public class NavigationLayerStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(NavigationLayer);
        }

        #region ChartControl
        /// <summary>Gets or sets the Chart Control, which contains the Navigation panel.</summary>

        [DXTypedStyleDescription(typeof(NavigationLayer), "ChartControl")]
        public ChartControl ChartControl {
            // Reads and writes through NavigationLayer.ChartControlProperty, so a value set here
            // and one supplied through ChartControl_Source land on the same property.
            get { return GetValue<ChartControl>(NavigationLayer.ChartControlProperty, typeof(NavigationLayer)); }
            set { SetValue(NavigationLayer.ChartControlProperty, value); }
        }

        /// <summary>Gets or sets the Chart Control, which contains the Navigation panel.</summary>

        [DXTypedStyleDescription(typeof(NavigationLayer), "ChartControl")]
        public System.Windows.Markup.MarkupExtension ChartControl_Source {
            // Lets the chart be supplied by a markup extension, for example a binding, instead of
            // a fixed instance; the getter returns whatever source was stored for
            // ChartControlProperty.
            [System.Diagnostics.DebuggerStepThrough]
            get { return base.GetSource_(NavigationLayer.ChartControlProperty); }
            set { base.SetSource(NavigationLayer.ChartControlProperty, value); }
        }
        #endregion ChartControl
    }
    #endregion NavigationLayerStyle
    #region NavigationLayerTriggerExtension
    public class NavigationLayerTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        #region ChartControl
        /// <summary>Gets or sets the Chart Control, which contains the Navigation panel.</summary>
        [DXTypedStyleDescription(typeof(NavigationLayer), "ChartControl")]
        public ChartControl ChartControl {
            get { return GetValue<ChartControl>(NavigationLayer.ChartControlProperty, typeof(NavigationLayer)); }
            set { SetValue(NavigationLayer.ChartControlProperty, value); }
        }
        #endregion ChartControl
    }
    #endregion NavigationLayerTriggerExtension
}
