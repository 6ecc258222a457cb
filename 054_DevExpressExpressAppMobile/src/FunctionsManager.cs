/*
 * Builds the client-side JavaScript text that runs an action in the mobile client.
 * GetExecuteActionClientScript first declares an actionParameter variable, then appends either the
 * action's registered execute scripts or, if there are none, its server-processing script. For a
 * popup action with no registered scripts, it first creates a window and registers a navigation
 * script from GetShowPopupWindowScript. The older GetPredefinedCalls and GetPredefinedMethod path
 * wraps that same script in a LogicEval inside a Method and lets CustomizeMethod handlers replace
 * the result.
 */
using System;
using System.ComponentModel;
using System.Text;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.Services;

namespace DevExpress.ExpressApp.Mobile {
    public class FunctionsManager {
        private MobileApplication application;
        public FunctionsManager(MobileApplication application) {
            this.application = application;
        }
        public string GetExecuteActionClientScript(ActionBase action, object getActionParameterScript = null) {
            // Scripts are only produced while the client application is being created; at any
            // other time the caller gets null and nothing is appended or registered.
            if (!application.ClientApplicationCreating)
            {
                return null;
            }
        	StringBuilder sb = new StringBuilder();
            string actionParamValue;
            // A string is treated as a ready JavaScript expression and inserted verbatim, so "1+2"
            // yields "var actionParameter = 1+2;", while any other object is first serialized to
            // JSON.
            if (getActionParameterScript != null) {
                if (getActionParameterScript is string) {
                    actionParamValue = (string)getActionParameterScript;
                }
                else {
                    actionParamValue = JsonSerializationHelper.Serialize(getActionParameterScript, null);
                }
                sb.Append(string.Format("var actionParameter = {0};", actionParamValue));
            }
            else {
                // With no parameter the variable is still declared, leaving it undefined, because
                // later scripts such as the navigateToView call refer to actionParameter by name.
                sb.Append("var actionParameter;");
            }
			// Registering the navigation script here makes the call below return a non-null
			// collection, so the server-processing fallback is skipped for this popup.
			if (action.GetClientScriptOnExecute() == null && action is PopupWindowShowAction) {
                ShowViewParameters showViewParameters = application.WindowManager.CreatePopupActionShowViewParameters((PopupWindowShowAction)action);
                // When no show parameters are produced, nothing is registered and the action falls
                // through to the server-processing script.
                if (showViewParameters != null) {
                    string windowId = application.WindowManager.CreateWindow(showViewParameters).Id;
                    string script = GetShowPopupWindowScript((PopupWindowShowAction)action, showViewParameters.CreatedView, windowId);
                    action.RegisterClientScriptOnExecute("NavigateToViewScript", script);
                }
            }
            var scriptOnExecute = action.GetClientScriptOnExecute();
            if (scriptOnExecute != null) {
                // A semicolon follows each script so that consecutive scripts stay separate
                // statements.
                foreach (string script in scriptOnExecute.Values) {
                    sb.Append(script);
                    sb.Append(";");
                }
            }
            else {
                sb.Append(action.GetProcessActionOnServerScript());
                sb.Append(";");
            }
            return sb.ToString();
        }
        /// <summary>
        /// The data source URL is computed only for a list view backed by a
        /// PropertyCollectionSource; the action's controller frame must then be a MobileWindow, or
        /// the cast throws InvalidCastException.
        /// </summary>
        public string GetShowPopupWindowScript(PopupWindowShowAction action, View view, string windowId)
        {
            string dataSourceUrl = null;
            if (view as ListView is {} listView) {
                if (listView.CollectionSource as PropertyCollectionSource is {} propertyCollectionSource) {
                    ViewModelManager viewModelManager = ((MobileWindow)action.Controller.Frame).ViewModelManager;
                    string masterObjectPropertyName = action.GetClientScriptMasterObjectProperty();
                    dataSourceUrl = MobileListEditorsHelper.CalculatePropertyDataSourceUrl(propertyCollectionSource, viewModelManager, masterObjectPropertyName);
                }
            }
            // Doubled braces become literal braces in the output, and the URL is inserted without
            // quotes; for example, window id w1, no URL and action id Save give "navigateToView({
            // viewId: 'w1', dataSourceUrl: null, actionId: 'Save', ... })".
            return string.Format("DevExpress.ExpressApp.Mobile.navigateToView({{ viewId: '{0}', dataSourceUrl: {1}, actionId: '{2}', actionParameter: actionParameter, $model:$model, $global:$global, $functions:$functions }});", windowId, dataSourceUrl ?? "null", action.Id);
        }
        [Obsolete("Use GetExecuteActionClientScript method instead. For more details and possible solutions, refer to the https://www.devexpress.com/bcid=BC4279"), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public Method GetPredefinedMethod(ActionBase action, object getActionParameterScript = null) {
            Method method = GetPredefinedMethod(GetPredefinedCalls(action, getActionParameterScript));
            CustomizeMethodEventArgs customizeMethodEventArgs = new CustomizeMethodEventArgs(method, action);
            OnCustomizeMethod(customizeMethodEventArgs);
            return customizeMethodEventArgs.PredefinedMethod;
        }
        private EventHandler<CustomizeMethodEventArgs> onCustomizeMethod;
        [Obsolete("This member is not used anymore."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public event EventHandler<CustomizeMethodEventArgs> CustomizeMethod {
            add { onCustomizeMethod += value; }
            remove { onCustomizeMethod -= value; }
        }
        [Obsolete("This member is not used anymore."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        internal virtual void OnCustomizeMethod(CustomizeMethodEventArgs args) {
            // The event is raised only when at least one handler is attached.
            if (onCustomizeMethod != null) {
                onCustomizeMethod(this, args);
            }
        }
        [Obsolete("This member is not used anymore.  For more details and possible solutions, refer to the https://www.devexpress.com/bcid=BC4279"), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public static Method GetPredefinedMethod(LogicCall[] calls) {
            return new Method() {
                Logic = new Logic() {
                    Variables = new LogicVariable[] {
                        new LogicVariable() { Name = "result", Parameter = false },
                        new LogicVariable() { Name = "error", Parameter = false },
                        new LogicVariable() { Name = "actionParameter", Parameter = true },
                    },
                    Calls = calls
                }
            };
        }
        [Obsolete("Use GetExecuteActionClientScript method instead. For more details and possible solutions, refer to the https://www.devexpress.com/bcid=BC4279"), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public LogicCall[] GetPredefinedCalls(ActionBase action, object getActionParameterScript = null) {
            if (!application.ClientApplicationCreating)
            {
                return null;
            }
            return new LogicCall[] {
                new LogicEval(){ Expr = GetExecuteActionClientScript(action, getActionParameterScript) }
            };
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [Obsolete("This member is not used anymore.")]
        public class CustomizeMethodEventArgs : EventArgs {
            public CustomizeMethodEventArgs(Method method, ActionBase action) {
                PredefinedMethod = method;
                Action = action;
            }
            public ActionBase Action { get; private set; }
            public Method PredefinedMethod { get; set; }
        }
    }
}
