/*
 * Trigger-extension counterpart of the base range-client style. It offers five strongly typed
 * members that read and write the ChartRangeControlClientBase appearance dependency properties
 * through the inherited GetValue and SetValue helpers. The chart-bound and items-bound client
 * trigger extensions derive from it, so these members reach them too. It has no _Source members
 * and no GetTargetType override.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class ChartRangeControlClientBaseTriggerExtension : ChartElementTriggerExtension {
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ArgumentLabelTemplate")]
        public DataTemplate ArgumentLabelTemplate {
            // Every getter here passes typeof(ChartRangeControlClientBase) as the owner type,
            // matching the dependency property field it names.
            get { return GetValue<DataTemplate>(ChartRangeControlClientBase.ArgumentLabelTemplateProperty, typeof(ChartRangeControlClientBase)); }
            set { SetValue(ChartRangeControlClientBase.ArgumentLabelTemplateProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "GridLinesBrush")]
        public SolidColorBrush GridLinesBrush {
            get { return GetValue<SolidColorBrush>(ChartRangeControlClientBase.GridLinesBrushProperty, typeof(ChartRangeControlClientBase)); }
            set { SetValue(ChartRangeControlClientBase.GridLinesBrushProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ShowArgumentLabels")]
        public bool ShowArgumentLabels {
            get { return GetValue<bool>(ChartRangeControlClientBase.ShowArgumentLabelsProperty, typeof(ChartRangeControlClientBase)); }
            set { SetValue(ChartRangeControlClientBase.ShowArgumentLabelsProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ShowGridLines")]
        public bool ShowGridLines {
            // ShowArgumentLabels and ShowGridLines are bool, so a setter here always hands an
            // explicit true or false to SetValue.
            get { return GetValue<bool>(ChartRangeControlClientBase.ShowGridLinesProperty, typeof(ChartRangeControlClientBase)); }
            set { SetValue(ChartRangeControlClientBase.ShowGridLinesProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ThumbLabelFormatString")]
        public string ThumbLabelFormatString {
            // The format string goes to SetValue unchanged; nothing here checks it.
            get { return GetValue<string>(ChartRangeControlClientBase.ThumbLabelFormatStringProperty, typeof(ChartRangeControlClientBase)); }
            set { SetValue(ChartRangeControlClientBase.ThumbLabelFormatStringProperty, value); }
        }
    }
}
