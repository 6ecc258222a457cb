/*
 * Keeps mobile client data for an action in its Data dictionary and builds the script that sends
 * the action to the server. The data is a map of named scripts to run on execute and a render
 * BoolList, and each is created on first access. The key below names the script map.
 */
using System.Collections.Generic;
using System.Web;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Actions {
    public static class ActionBaseExtensions {
        const string ClientScriptOnExecuteKey = "ClientScriptOnExecute";
        /// <summary>
        /// Creates the name-to-script map on the first call. It then stores the script under
        /// scriptName, replacing any earlier script with that name.
        /// </summary>
        public static void RegisterClientScriptOnExecute(this ActionBase action, string scriptName, string script) {
            if(!((IDictionary<string, object>)action.Data).ContainsKey(ClientScriptOnExecuteKey)) {
                ((IDictionary<string, object>)action.Data).Add(ClientScriptOnExecuteKey, new Dictionary<string, string>());
            }
            Dictionary<string, string> scripts = (Dictionary<string, string>)((IDictionary<string, object>)action.Data)[ClientScriptOnExecuteKey];
            scripts[scriptName] = script;
        }
        /// <summary>
        /// Returns null when no script was ever registered, because TryGetValue leaves result null.
        /// </summary>
        public static Dictionary<string, string> GetClientScriptOnExecute(this ActionBase action) {
            object result = null;
            ((IDictionary<string, object>)action.Data).TryGetValue(ClientScriptOnExecuteKey, out result);
            return (Dictionary<string, string>)result;
        }
        /// <summary>
        /// Doubled braces become literal braces in string.Format. The action Id fills the actionId
        /// value of the updateModel call.
        /// </summary>
        public static string GetProcessActionOnServerScript(this ActionBase action) {
            return string.Format("result = $global.updateModel({{ actionId: '{0}', actionParameter: actionParameter, model: $model  }});", action.Id);
        }
        /// <summary>
        /// Same call as above, with the given script placed as the body of an onUpdated function.
        /// </summary>
        public static string GetProcessActionOnServerScript(this ActionBase action, string onActionProcessedClientScript) {
            return string.Format("result = $global.updateModel({{ actionId: '{0}', actionParameter: actionParameter, model: $model, onUpdated: function() {{ {1} }} }});", action.Id, onActionProcessedClientScript);
        }
        /// <summary>
        /// Returns the same BoolList on each call for an action, adding it under "Render" on the
        /// first call.
        /// </summary>
        public static BoolList MobileRender(this ActionBase action) {
            if(!((IDictionary<string, object>)action.Data).ContainsKey("Render")) {
                ((IDictionary<string, object>)action.Data).Add("Render", new BoolList());
            }
            return (BoolList)((IDictionary<string, object>)action.Data)["Render"];
        }
    }
}
