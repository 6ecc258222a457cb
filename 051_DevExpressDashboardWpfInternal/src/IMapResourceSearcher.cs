/*
 * Returns a themed resource for the map item by theme key.
 */
namespace DevExpress.DashboardWpf.Internal {
    using DevExpress.Xpf.Dashboard.Themes;

    public interface IMapResourceSearcher {
        object FindResource(MapItemThemeKeys key);
    }
}
