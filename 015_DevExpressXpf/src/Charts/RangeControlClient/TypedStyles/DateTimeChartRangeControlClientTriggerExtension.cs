/*
 * Trigger-extension counterpart of the DateTime client style, adding typed GridAlignment and
 * SnapAlignment members over the ChartRangeControlClient ones it inherits. Both go through the
 * inherited GetValue and SetValue, with DateTimeChartRangeControlClient as the owner type.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class DateTimeChartRangeControlClientTriggerExtension : ChartRangeControlClientTriggerExtension {
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DateTimeChartRangeControlClient), "GridAlignment")]
        public DateTimeGridAlignment GridAlignment {
            get { return GetValue<DateTimeGridAlignment>(DateTimeChartRangeControlClient.GridAlignmentProperty, typeof(DateTimeChartRangeControlClient)); }
            set { SetValue(DateTimeChartRangeControlClient.GridAlignmentProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(DateTimeChartRangeControlClient), "SnapAlignment")]
        public DevExpress.Xpf.Charts.DateTimeMeasurementUnit SnapAlignment {
            // Typed DateTimeMeasurementUnit here, while the numeric trigger extension types the
            // member of the same name as double.
            get { return GetValue<DevExpress.Xpf.Charts.DateTimeMeasurementUnit>(DateTimeChartRangeControlClient.SnapAlignmentProperty, typeof(DateTimeChartRangeControlClient)); }
            set { SetValue(DateTimeChartRangeControlClient.SnapAlignmentProperty, value); }
        }
    }
}
