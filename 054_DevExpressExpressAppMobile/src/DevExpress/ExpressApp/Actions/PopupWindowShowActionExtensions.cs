/*
 * Keeps the master object property path for a popup window action in its Data dictionary. The
 * getter falls back to "CurrentObject" when no path has been set.
 */
using System.Collections.Generic;
using System.Web;
using DevExpress.ExpressApp.Actions;

namespace DevExpress.ExpressApp.Actions {
    public static class PopupWindowShowActionExtensions {
        /// <summary>
        /// Replaces any earlier path. A null path is stored as it is, and the getter then returns
        /// null, not the fallback.
        /// </summary>
        public static void SetClientScriptMasterObjectProperty(this PopupWindowShowAction action, string propertyPath) {
            ((IDictionary<string, object>)action.Data)["ClientScriptMasterObjectProperty"] = propertyPath;
        }
        public static string GetClientScriptMasterObjectProperty(this PopupWindowShowAction action) {
            if(((IDictionary<string, object>)action.Data).ContainsKey("ClientScriptMasterObjectProperty")) {
                return (string)((IDictionary<string, object>)action.Data)["ClientScriptMasterObjectProperty"];
            }
            return "CurrentObject";
        }
    }
}
