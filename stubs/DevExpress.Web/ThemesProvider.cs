// Stand-in for the web-controls library's theme registry (DevExpress.Web.ThemesProvider).
namespace DevExpress.Web {
    /// <summary>Knows the themes that pages may name.</summary>
    public class ThemesProvider {
    }
}
