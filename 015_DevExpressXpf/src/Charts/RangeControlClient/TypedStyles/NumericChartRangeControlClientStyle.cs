/*
 * Typed style for NumericChartRangeControlClient, adding GridAlignment and SnapAlignment on top of
 * ChartRangeControlClientStyle. Both are plain doubles here, unlike the date-time types of the
 * DateTime style. Each comes as a typed member plus a _Source markup-extension member keyed by the
 * same dependency property.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class NumericChartRangeControlClientStyle : ChartRangeControlClientStyle {
        /// <summary>
        /// Overrides the ChartRangeControlClient target, so styles of this class target the numeric
        /// client.
        /// </summary>
        protected override Type GetTargetType() { return typeof(NumericChartRangeControlClient); }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(NumericChartRangeControlClient), "GridAlignment")]
        public double GridAlignment {
            // A double with no range check here; zero, negative or NaN values all pass straight to
            // SetValue.
            get { return GetValue<double>(NumericChartRangeControlClient.GridAlignmentProperty, typeof(NumericChartRangeControlClient)); }
            set { SetValue(NumericChartRangeControlClient.GridAlignmentProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(NumericChartRangeControlClient), "GridAlignment")]
        public MarkupExtension GridAlignment_Source {
            get { return GetSource_(NumericChartRangeControlClient.GridAlignmentProperty); }
            set { SetSource(NumericChartRangeControlClient.GridAlignmentProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(NumericChartRangeControlClient), "SnapAlignment")]
        public double SnapAlignment {
            // Same double typing as GridAlignment, with no check before SetValue.
            get { return GetValue<double>(NumericChartRangeControlClient.SnapAlignmentProperty, typeof(NumericChartRangeControlClient)); }
            set { SetValue(NumericChartRangeControlClient.SnapAlignmentProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(NumericChartRangeControlClient), "SnapAlignment")]
        public MarkupExtension SnapAlignment_Source {
            get { return GetSource_(NumericChartRangeControlClient.SnapAlignmentProperty); }
            set { SetSource(NumericChartRangeControlClient.SnapAlignmentProperty, value); }
        }
    }
}
