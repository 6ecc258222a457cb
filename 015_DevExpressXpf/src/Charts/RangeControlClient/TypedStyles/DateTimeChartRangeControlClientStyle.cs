/*
 * Typed style for DateTimeChartRangeControlClient that adds GridAlignment and SnapAlignment to
 * everything inherited from ChartRangeControlClientStyle and the base style. Both use date-time
 * types, DateTimeGridAlignment and DateTimeMeasurementUnit, where the numeric style uses double.
 * Each has a typed member and a _Source markup-extension member keyed by the same dependency
 * property.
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
    public class DateTimeChartRangeControlClientStyle : ChartRangeControlClientStyle {
        /// <summary>
        /// Deepest override in this chain, so a style of this class targets
        /// DateTimeChartRangeControlClient while still exposing every inherited member.
        /// </summary>
        protected override Type GetTargetType() { return typeof(DateTimeChartRangeControlClient); }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DateTimeChartRangeControlClient), "GridAlignment")]
        public DateTimeGridAlignment GridAlignment {
            get { return GetValue<DateTimeGridAlignment>(DateTimeChartRangeControlClient.GridAlignmentProperty, typeof(DateTimeChartRangeControlClient)); }
            set { SetValue(DateTimeChartRangeControlClient.GridAlignmentProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DateTimeChartRangeControlClient), "GridAlignment")]
        public MarkupExtension GridAlignment_Source {
            get { return GetSource_(DateTimeChartRangeControlClient.GridAlignmentProperty); }
            set { SetSource(DateTimeChartRangeControlClient.GridAlignmentProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DateTimeChartRangeControlClient), "SnapAlignment")]
        public DevExpress.Xpf.Charts.DateTimeMeasurementUnit SnapAlignment {
            // SnapAlignment takes a DateTimeMeasurementUnit, a different type from the
            // DateTimeGridAlignment of GridAlignment, so one value cannot serve both members.
            get { return GetValue<DevExpress.Xpf.Charts.DateTimeMeasurementUnit>(DateTimeChartRangeControlClient.SnapAlignmentProperty, typeof(DateTimeChartRangeControlClient)); }
            set { SetValue(DateTimeChartRangeControlClient.SnapAlignmentProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DateTimeChartRangeControlClient), "SnapAlignment")]
        public MarkupExtension SnapAlignment_Source {
            get { return GetSource_(DateTimeChartRangeControlClient.SnapAlignmentProperty); }
            set { SetSource(DateTimeChartRangeControlClient.SnapAlignmentProperty, value); }
        }
    }
}
