/*
 * Registers each theme name from a shared static list into the inherited CustomThemes collection.
 */
using System;
using System.Collections.Generic;
using DevExpress.Web;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.Hosting;
using DevExpress.Data;
using System.Web;

namespace DemoTheme {
    public class ThemesProviderEx : ThemesProvider {
        public static List<String> Themes = new List<String>(new String[] { "MaterialCompactOrange" });
        public static void Register() {
            foreach(string theme in Themes) {
                // The Contains check keeps repeated Register calls from adding a theme name twice.
                if(!CustomThemes.Contains(theme)) CustomThemes.Add(theme);
            }
        }
    }
}
