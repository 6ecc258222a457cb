/*
 * A DashboardLayoutItem subtype with no members of its own. Its static constructor only asks the
 * registrator to override the default style key.
 */
namespace DevExpress.DashboardWpf {
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class CardDashboardLayoutItem : DashboardLayoutItem {

        static CardDashboardLayoutItem() {
            DependencyPropertyRegistrator<CardDashboardLayoutItem>.New()
                .OverrideDefaultStyleKey();
        }
    }
}
