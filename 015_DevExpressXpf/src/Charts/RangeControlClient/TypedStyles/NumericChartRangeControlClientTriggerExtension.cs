/*
 * Trigger-extension counterpart of the numeric client style, adding double-typed GridAlignment and
 * SnapAlignment over the ChartRangeControlClient members it inherits. Values go through the
 * inherited GetValue and SetValue, with NumericChartRangeControlClient as the owner type.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class NumericChartRangeControlClientTriggerExtension : ChartRangeControlClientTriggerExtension {
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(NumericChartRangeControlClient), "GridAlignment")]
        public double GridAlignment {
            // Any double, zero or negative included, is forwarded to SetValue without a check.
            get { return GetValue<double>(NumericChartRangeControlClient.GridAlignmentProperty, typeof(NumericChartRangeControlClient)); }
            set { SetValue(NumericChartRangeControlClient.GridAlignmentProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(NumericChartRangeControlClient), "SnapAlignment")]
        public double SnapAlignment {
            get { return GetValue<double>(NumericChartRangeControlClient.SnapAlignmentProperty, typeof(NumericChartRangeControlClient)); }
            set { SetValue(NumericChartRangeControlClient.SnapAlignmentProperty, value); }
        }
    }
}
