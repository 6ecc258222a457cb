// Stand-in for the web-controls library's theme registry (DevExpress.Web.ThemesProvider).
using System.Collections.Generic;

namespace DevExpress.Web {
    /// <summary>Knows the themes that pages may name.</summary>
    public class ThemesProvider {
        /// <summary>The themes an application registered beside the library's own.</summary>
        public static readonly List<string> CustomThemes = new List<string>();
    }
}
