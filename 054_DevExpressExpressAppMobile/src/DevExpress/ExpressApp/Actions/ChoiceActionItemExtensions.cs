/*
 * Stores and reads any object under the "ActionParameterData" key of a choice action item's
 * client-script data. The data is reached by casting the item to ISupportClientScripts.
 */
using System.Collections.Generic;
using System.Web;
using DevExpress.ExpressApp.Actions;

namespace DevExpress.ExpressApp.Actions {
    public static class ChoiceActionItemExtensions {
        /// <summary>
        /// Overwrites any earlier value for the key.
        /// </summary>
        public static void SetClientScriptOnExecuteActionParameterData(this ChoiceActionItem actionItem, object data) {
            ((IDictionary<string, object>)((ISupportClientScripts)actionItem).Data)["ActionParameterData"] = data;
        }
        /// <summary>
        /// Returns null when nothing was set.
        /// </summary>
        public static object GetClientScriptOnExecuteActionParameterData(this ChoiceActionItem actionItem) {
            object result = null;
            ((IDictionary<string, object>)((ISupportClientScripts)actionItem).Data).TryGetValue("ActionParameterData", out result);
            return result;
        }
    }
}
