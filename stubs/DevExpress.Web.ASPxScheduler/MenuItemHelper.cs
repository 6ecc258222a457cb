// Stand-in for the web scheduler's menu helper that the Bootstrap scheduler's popup menu (053) uses: turns a scheduler menu
// caption (with '&' access-key marks) into the text a web menu item shows.
using System.Text;

namespace DevExpress.Web.ASPxScheduler.Internal {
    public static class ASPxMenuItemHelper {
        /// <summary>The caption without its access-key marks: a single '&amp;' is dropped, '&amp;&amp;' gives '&amp;'.</summary>
        public static string ValidateMenuCaption(string caption) {
            if(string.IsNullOrEmpty(caption)) return string.Empty;
            StringBuilder text = new StringBuilder(caption.Length);
            for(int i = 0; i < caption.Length; i++) {
                if(caption[i] != '&') { text.Append(caption[i]); continue; }
                if(i + 1 < caption.Length && caption[i + 1] == '&') { text.Append('&'); i++; }
            }
            return text.ToString();
        }
    }
}
