/*
 * Collects client-side hide conditions for each action in a single shared registry. The extension
 * method AddClientHideCondition appends a condition string to the list kept for its action in a
 * lazily created singleton, and GetVisibleConditions returns that list.
 */
using DevExpress.ExpressApp.Actions;
using System;
using System.Collections.Generic;

namespace DevExpress.ExpressApp.Mobile.Templates.ActionContainers {
    public class MobileControllerExtensionsHelper {
        static MobileControllerExtensionsHelper instance;
        /// <summary>
        /// Keyed by action instance; conditions accumulate in insertion order and duplicates are
        /// kept.
        /// </summary>
        Dictionary<ActionBase, List<String>> actionsVisibleConditions = new Dictionary<ActionBase, List<String>>();
        public void AddVisibleCondition(ActionBase action, String condition) {
            List<String> visibleConditions;
            // The first condition for an action creates and stores its list; later ones append to
            // it.
            if (!this.actionsVisibleConditions.TryGetValue(action, out visibleConditions)) {
                visibleConditions = new List<string>();
                actionsVisibleConditions[action] = visibleConditions;
            }
            visibleConditions.Add(condition);
        }
        public List<String> GetVisibleConditions(ActionBase action) {
            List<String> visibleConditions;
            // An action with no conditions gets a fresh empty list that is not stored, so adding
            // to it registers nothing.
            if (!this.actionsVisibleConditions.TryGetValue(action, out visibleConditions)) {
                visibleConditions = new List<string>();
            }
            return visibleConditions;
        }
        /// <summary>
        /// Created on first access and then shared through the static field.
        /// </summary>
        public static MobileControllerExtensionsHelper Instance { 
            get {
                if (instance == null) {
                    instance = new MobileControllerExtensionsHelper();
                }
                return instance;
            }
        }
    }
    public static class MobileControllerExtensions {
        /// <summary>
        /// Delegates to the shared helper, so a condition added for an action appears in every
        /// later GetVisibleConditions call for that same action.
        /// </summary>
        public static void AddClientHideCondition(this ActionBase action, String condition) {
            MobileControllerExtensionsHelper.Instance.AddVisibleCondition(action, condition);
        }
    }
}
