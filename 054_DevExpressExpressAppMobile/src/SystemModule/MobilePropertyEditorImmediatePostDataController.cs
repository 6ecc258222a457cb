/*
 * In edit-mode detail views, makes editors flagged for immediate post data send the model to the
 * server when their value changes on the client. After view controls are created, it registers one
 * shared property holding the last seen values. For each such editor it registers a watcher
 * property whose getter records the editor's current value and calls the global model update when
 * the stored snapshot changes. A show script reads each watcher when the window appears.
 */
using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.ExpressApp.Mobile.Templates;
using DevExpress.ExpressApp.Mobile.MobileModel;
using System.ComponentModel;
namespace DevExpress.ExpressApp.Mobile.SystemModule{
    public class MobilePropertyEditorImmediatePostDataController : ViewController<DetailView> {
        protected override void OnActivated() {
            base.OnActivated();
        }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            // View-mode detail views are skipped, and the cast that follows expects the frame to
            // be a MobileWindow.
            if(View.GetViewEditMode() == ViewEditMode.Edit) {
                MobileWindow window = (MobileWindow)Frame;
                ViewModelManager viewModelManager = window.ViewModelManager;
                ModelProperty oldValuesProperty = viewModelManager.RegisterProperty("CurrentObject_OldImmediatePostDataPropertiesValues");
                // Starts as an empty object so the getter can store values by property name on its
                // first run.
                oldValuesProperty.DefaultValue = new { };
                foreach(MobilePropertyEditor mobilePropertyEditor in ((CompositeView)View).GetItems<MobilePropertyEditor>()) {
                    if(mobilePropertyEditor.ImmediatePostData) {
                        ModelProperty immediatePostDataWatcherProperty = window.ViewModelManager.RegisterProperty("CurrentObject_" + mobilePropertyEditor.PropertyName.ToClientIdentifier() + "ImmediatePostDataWatcher");
                        ((MobileWindowTemplate)window.Template).RegisterClientScriptOnShow("Initialize"+immediatePostDataWatcherProperty.Name, viewModelManager.BindToModel(immediatePostDataWatcherProperty.Name) + ";");
                        // For a reference type with a key member named, say, ID, keyPath is .ID
                        // and the snapshot stores the referenced object's key. Without a key
                        // member, keyPath stays null, interpolates as empty text, and the object
                        // itself is stored.
                        String keyPath = null;
                        if(mobilePropertyEditor.MemberInfo.MemberTypeInfo.KeyMember != null) {
                            keyPath = "." + mobilePropertyEditor.MemberInfo.MemberTypeInfo.KeyMember.Name;
                        }
                        String currentObject = viewModelManager.BindToModel("CurrentObject");
                        // The getter compares the snapshot's JSON before and after recording the
                        // value, and requests an update only if they differ while
                        // $model.isUpdateCompleted is true. For example, the snapshot {} with Name
                        // 'A' becomes {"Name":"A"} and triggers an update; a later run with Name
                        // still 'A' sends nothing. A property missing from the current object
                        // leaves the snapshot untouched.
                        immediatePostDataWatcherProperty.Getter = $@"
                                var oldValuesPropertyString = JSON.stringify({viewModelManager.BindToModel(oldValuesProperty.Name)});
                                if(DevExpress.ExpressApp.Mobile.checkPropertyByPathExists({currentObject}, '{mobilePropertyEditor.PropertyName}')){{
                                    if(typeof {currentObject}.{mobilePropertyEditor.PropertyName} === 'object' && !!{currentObject}.{mobilePropertyEditor.PropertyName}){{
                                        if({currentObject}.{mobilePropertyEditor.PropertyName}){{
                                            {viewModelManager.BindToModel(oldValuesProperty.Name)}['{mobilePropertyEditor.PropertyName}'] = {currentObject}.{mobilePropertyEditor.PropertyName}{keyPath};
                                        }}else{{
                                            {viewModelManager.BindToModel(oldValuesProperty.Name)}['{mobilePropertyEditor.PropertyName}'] = null;
                                        }}
                                    }}
                                    else{{
                                        {viewModelManager.BindToModel(oldValuesProperty.Name)}['{mobilePropertyEditor.PropertyName}'] = {currentObject}.{mobilePropertyEditor.PropertyName};
                                    }}
                                }}

                                if(JSON.stringify({viewModelManager.BindToModel(oldValuesProperty.Name)}) !== oldValuesPropertyString && $model.isUpdateCompleted) {{ 
                                  $global.updateModel({{ model: $model }}); 
                                }}";
                    }
                }
            }
        }
    }
}
