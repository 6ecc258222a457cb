/*
 * Adds one inheritable attached Style property, ChartStyle, to a DashboardLayoutItem subtype. An
 * instance wrapper and static Get/Set accessors all read and write the same registered property.
 */
namespace DevExpress.DashboardWpf {
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class PieDashboardLayoutItem : DashboardLayoutItem {
        public static readonly DependencyProperty ChartStyleProperty;

        static PieDashboardLayoutItem() {
            // The key override runs first. RegisterAttached then fills ChartStyleProperty via out,
            // with null as the third argument and Inherits, so descendants see a value set on the
            // item.
            DependencyPropertyRegistrator<PieDashboardLayoutItem>.New()
                .OverrideDefaultStyleKey()
                .RegisterAttached((DependencyObject d) => GetChartStyle(d), out ChartStyleProperty, null, FrameworkPropertyMetadataOptions.Inherits);
        }

        public Style ChartStyle {
            get { return (Style)GetValue(ChartStyleProperty); }
            set { SetValue(ChartStyleProperty, value); }
        }

        public static Style GetChartStyle(DependencyObject dObj) {
            return (Style)dObj.GetValue(ChartStyleProperty);
        }

        public static void SetChartStyle(DependencyObject dObj, Style value) {
            dObj.SetValue(ChartStyleProperty, value);
        }
    }
}
