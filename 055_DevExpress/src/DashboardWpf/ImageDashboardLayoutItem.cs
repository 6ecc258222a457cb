/*
 * A DashboardLayoutItem subtype with no members. Its static constructor only overrides the default
 * style key through the registrator.
 */
namespace DevExpress.DashboardWpf {
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class ImageDashboardLayoutItem : DashboardLayoutItem {

        static ImageDashboardLayoutItem() {
            DependencyPropertyRegistrator<ImageDashboardLayoutItem>.New()
                .OverrideDefaultStyleKey();
        }
    }
}
