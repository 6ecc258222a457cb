/*
 * A DashboardLayoutItem subtype with no members. Its static constructor only asks the registrator
 * to override the default style key.
 */
namespace DevExpress.DashboardWpf {
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class PivotDashboardLayoutItem : DashboardLayoutItem {

        static PivotDashboardLayoutItem() {
            DependencyPropertyRegistrator<PivotDashboardLayoutItem>.New()
                .OverrideDefaultStyleKey();
        }
    }
}
