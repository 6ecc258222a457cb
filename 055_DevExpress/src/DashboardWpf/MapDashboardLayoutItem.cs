/*
 * Declares an empty DashboardLayoutItem subtype whose static constructor only overrides its
 * default style key.
 */
namespace DevExpress.DashboardWpf {
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class MapDashboardLayoutItem : DashboardLayoutItem {

        static MapDashboardLayoutItem() {
            DependencyPropertyRegistrator<MapDashboardLayoutItem>.New()
                .OverrideDefaultStyleKey();
        }
    }
}
