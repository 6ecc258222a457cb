/*
 * Adds one inheritable attached Style property, RangeControlClientStyle, to a DashboardLayoutItem
 * subtype. An instance wrapper serves this item, and static Get/Set accessors read or write it on
 * any DependencyObject.
 */
namespace DevExpress.DashboardWpf {
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class RangeDashboardLayoutItem : DashboardLayoutItem {
        public static readonly DependencyProperty RangeControlClientStyleProperty;

        static RangeDashboardLayoutItem() {
            // RegisterAttached fills RangeControlClientStyleProperty through the out argument,
            // with null as the third argument. The Inherits option passes a value set on the item
            // down to its descendants.
            DependencyPropertyRegistrator<RangeDashboardLayoutItem>.New()
                .OverrideDefaultStyleKey()
                .RegisterAttached((DependencyObject d) => GetRangeControlClientStyle(d), out RangeControlClientStyleProperty, null, FrameworkPropertyMetadataOptions.Inherits);
        }

        public Style RangeControlClientStyle {
            get { return (Style)GetValue(RangeControlClientStyleProperty); }
            set { SetValue(RangeControlClientStyleProperty, value); }
        }

        public static Style GetRangeControlClientStyle(DependencyObject dObj) {
            return (Style)dObj.GetValue(RangeControlClientStyleProperty);
        }

        public static void SetRangeControlClientStyle(DependencyObject dObj, Style value) {
            dObj.SetValue(RangeControlClientStyleProperty, value);
        }
    }
}
