/*
 * A DashboardLayoutItem subtype that declares nothing of its own. Its static constructor only
 * overrides the default style key through the registrator.
 */
namespace DevExpress.DashboardWpf {
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class CustomItemDashboardLayoutItem : DashboardLayoutItem {

        static CustomItemDashboardLayoutItem() {
            DependencyPropertyRegistrator<CustomItemDashboardLayoutItem>.New()
                .OverrideDefaultStyleKey();
        }
    }
}
