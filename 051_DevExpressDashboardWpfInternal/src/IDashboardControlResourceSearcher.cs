/*
 * Returns a themed resource for the dashboard control by theme key.
 */
namespace DevExpress.DashboardWpf.Internal {
    using DevExpress.Xpf.Dashboard.Themes;

    public interface IDashboardControlResourceSearcher {
        object FindResource(DashboardControlThemeKeys key);
    }
}
