/*
 * Gives a trigger extension strongly typed Chart and ScaleOptions members that write to the
 * ChartBoundRangeControlClient dependency properties through the inherited GetValue and SetValue
 * helpers. Unlike the matching style class, it offers no _Source markup-extension variants.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class ChartBoundRangeControlClientTriggerExtension : ChartRangeControlClientBaseTriggerExtension {
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartBoundRangeControlClient), "Chart")]
        public DevExpress.Xpf.Charts.ChartControl Chart {
            // Passes typeof(ChartBoundRangeControlClient) as the owner type along with
            // ChartProperty, as the style class does.
            get { return GetValue<DevExpress.Xpf.Charts.ChartControl>(ChartBoundRangeControlClient.ChartProperty, typeof(ChartBoundRangeControlClient)); }
            set { SetValue(ChartBoundRangeControlClient.ChartProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartBoundRangeControlClient), "ScaleOptions")]
        public ScaleOptions ScaleOptions {
            get { return GetValue<ScaleOptions>(ChartBoundRangeControlClient.ScaleOptionsProperty, typeof(ChartBoundRangeControlClient)); }
            set { SetValue(ChartBoundRangeControlClient.ScaleOptionsProperty, value); }
        }
    }
}
