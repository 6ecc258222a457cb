/*
 * Trigger-extension counterpart of ChartRangeControlClientStyle. It adds six strongly typed
 * members that read and write ChartRangeControlClient dependency properties through the inherited
 * GetValue and SetValue helpers, on top of the base appearance members it inherits. The DateTime
 * and numeric trigger extensions derive from it. There are no _Source members, so values set here
 * are fixed instances.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class ChartRangeControlClientTriggerExtension : ChartRangeControlClientBaseTriggerExtension {
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ArgumentDataMember")]
        public string ArgumentDataMember {
            // The owner type passed to GetValue is ChartRangeControlClient, not the base client,
            // since these dependency properties are fields of the derived control.
            get { return GetValue<string>(ChartRangeControlClient.ArgumentDataMemberProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ArgumentDataMemberProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ArgumentLabelFormatString")]
        public string ArgumentLabelFormatString {
            get { return GetValue<string>(ChartRangeControlClient.ArgumentLabelFormatStringProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ArgumentLabelFormatStringProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "GridSpacing")]
        public double GridSpacing {
            // GridSpacing is a double with no check here, so any value, zero or negative included,
            // is forwarded to SetValue.
            get { return GetValue<double>(ChartRangeControlClient.GridSpacingProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.GridSpacingProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ItemsSource")]
        public object ItemsSource {
            // Typed as object like the style member, so the trigger accepts any value for the
            // items.
            get { return GetValue<object>(ChartRangeControlClient.ItemsSourceProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ItemsSourceProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ValueDataMember")]
        public string ValueDataMember {
            get { return GetValue<string>(ChartRangeControlClient.ValueDataMemberProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ValueDataMemberProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "View")]
        public RangeControlClientView View {
            // Sets the whole View object; the view's Brush has its own trigger extension further
            // down.
            get { return GetValue<RangeControlClientView>(ChartRangeControlClient.ViewProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ViewProperty, value); }
        }
    }
}
