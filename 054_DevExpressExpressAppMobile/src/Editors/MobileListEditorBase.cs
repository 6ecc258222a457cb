/*
 * Base for mobile list editors that lets subscribers replace the client-side script identifying
 * the focused object.
 */
using System;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model;
using DevExpress.Persistent.Base;
using MobileModel = DevExpress.ExpressApp.Mobile.MobileModel;
using PlatformPortable = System.ComponentModel; 

namespace DevExpress.ExpressApp.Mobile.Editors{
    public abstract class MobileListEditorBase : ListEditor{
        public MobileListEditorBase(IModelListView model) : base(model) {
        }
        
        /// <summary>
        /// Starts from the default '$data'; each CustomGetFocusedObjectClientSideScript handler
        /// sees and may overwrite the script left by earlier handlers, so the last assignment wins.
        /// </summary>
        protected internal virtual string GetFocusedObjectClientSideScript() {
            CustomClientScriptEventArgs args = new CustomClientScriptEventArgs("$data");
            OnCustomGetFocusedObjectClientSideScript(args);
            return args.Script;
        }

        protected virtual void OnCustomGetFocusedObjectClientSideScript(CustomClientScriptEventArgs args) {
            if(CustomGetFocusedObjectClientSideScript != null) {
                CustomGetFocusedObjectClientSideScript(this, args);
            }
        }

        public event  EventHandler<CustomClientScriptEventArgs> CustomGetFocusedObjectClientSideScript;
    }
}
