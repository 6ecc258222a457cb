/*
 * Gives a DashboardLayoutItem subtype one inheritable attached Style property, GridViewStyle. An
 * instance wrapper reads and writes it on this item, and static Get/Set accessors work on any
 * DependencyObject.
 */
namespace DevExpress.DashboardWpf {
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class GridDashboardLayoutItem : DashboardLayoutItem {
        public static readonly DependencyProperty GridViewStyleProperty;

        static GridDashboardLayoutItem() {
            // The style key override comes first in this chain. RegisterAttached then fills
            // GridViewStyleProperty through the out argument, with null as the third argument and
            // the Inherits option.
            DependencyPropertyRegistrator<GridDashboardLayoutItem>.New()
                .OverrideDefaultStyleKey()
                .RegisterAttached((DependencyObject d) => GetGridViewStyle(d), out GridViewStyleProperty, null, FrameworkPropertyMetadataOptions.Inherits);
        }

        public Style GridViewStyle {
            get { return (Style)GetValue(GridViewStyleProperty); }
            set { SetValue(GridViewStyleProperty, value); }
        }

        public static Style GetGridViewStyle(DependencyObject dObj) {
            return (Style)dObj.GetValue(GridViewStyleProperty);
        }

        public static void SetGridViewStyle(DependencyObject dObj, Style value) {
            dObj.SetValue(GridViewStyleProperty, value);
        }
    }
}
