/*
 * Carries a client-side script string that event handlers may read or replace.
 */
using System;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class CustomClientScriptEventArgs : EventArgs {
        public CustomClientScriptEventArgs(string script) {
            Script = script;
        }
        public string Script { get; set; }
    }
}
