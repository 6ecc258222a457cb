/*
 * Lets a typed style set the Chart and ScaleOptions dependency properties of
 * ChartBoundRangeControlClient through strongly typed members. GetTargetType reports
 * ChartBoundRangeControlClient. Every value goes through the inherited GetValue/SetValue or
 * GetSource_/SetSource helpers, keyed by that control's dependency property fields, so the class
 * keeps no state of its own. It extends the base range-client style, so the shared appearance
 * members come with it.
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
    public class ChartBoundRangeControlClientStyle : ChartRangeControlClientBaseStyle {
        protected override Type GetTargetType() { return typeof(ChartBoundRangeControlClient); }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartBoundRangeControlClient), "Chart")]
        public DevExpress.Xpf.Charts.ChartControl Chart {
            get { return GetValue<DevExpress.Xpf.Charts.ChartControl>(ChartBoundRangeControlClient.ChartProperty, typeof(ChartBoundRangeControlClient)); }
            set { SetValue(ChartBoundRangeControlClient.ChartProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartBoundRangeControlClient), "Chart")]
        public MarkupExtension Chart_Source {
            get { return GetSource_(ChartBoundRangeControlClient.ChartProperty); }
            set { SetSource(ChartBoundRangeControlClient.ChartProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartBoundRangeControlClient), "ScaleOptions")]
        public ScaleOptions ScaleOptions {
            get { return GetValue<ScaleOptions>(ChartBoundRangeControlClient.ScaleOptionsProperty, typeof(ChartBoundRangeControlClient)); }
            set { SetValue(ChartBoundRangeControlClient.ScaleOptionsProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartBoundRangeControlClient), "ScaleOptions")]
        public MarkupExtension ScaleOptions_Source {
            get { return GetSource_(ChartBoundRangeControlClient.ScaleOptionsProperty); }
            set { SetSource(ChartBoundRangeControlClient.ScaleOptionsProperty, value); }
        }
    }
}
