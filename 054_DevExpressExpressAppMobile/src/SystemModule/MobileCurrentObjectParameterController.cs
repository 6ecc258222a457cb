/*
 * Keeps the client view model's CurrentObject in step with the view. When the frame's template
 * changes, RegisterCurrentObjectProperty defines CurrentObject on the template's view model
 * manager. After view controls are created and after each commit, UpdateCurrentObject sends the
 * key of a saved object and an IsNewCurrentObject flag. The TemplateChanged and Committed handlers
 * are attached on activation and removed on deactivation.
 */
using System;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.Templates;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Xpo;
using DevExpress.ExpressApp.Security;
using DevExpress.Persistent.Base.Security;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileCurrentObjectParameterController : ViewController {
        /// <summary>
        /// Every view gets a CurrentObject property observing all members ("*"). Detail views in a
        /// mobile application also get two parameters. CurrentObjectEdit is backed by a global
        /// OData store for persistent types, and is null otherwise. CurrentObjectNew starts as
        /// null. The client getter returns CurrentObjectEdit when it is set and CurrentObjectNew
        /// otherwise. The setter deep-merges into an existing object, or stores the value as the
        /// new object.
        /// </summary>
        protected internal ModelProperty RegisterCurrentObjectProperty(ViewModelManager viewModelManager, ITypeInfo typeInfo, MobileApplication application) {
            ModelProperty modelProperty = viewModelManager.RegisterProperty("CurrentObject");
            modelProperty.AddObservable("*");
            if (application != null && Frame.View is DetailView) {
                DataStore dataStoreCurrentObject = null;
                if (typeInfo.IsPersistent) {
                    dataStoreCurrentObject = application.DataStoreManager.CreateGlobalODataStore(typeInfo);
                }
                viewModelManager.RegisterParameter("CurrentObjectEdit", dataStoreCurrentObject);
                viewModelManager.RegisterParameter("CurrentObjectNew", null);
                modelProperty.Getter = "if(!!$model.CurrentObjectEdit) { return $model.CurrentObjectEdit; } else { return $model.CurrentObjectNew; }";
                modelProperty.Setter = "if(!!$model.CurrentObject) {  $.extend(true, $model.CurrentObject, $value); } else { $model.CurrentObjectNew = $value;  }";
            }
            return modelProperty;
        }
        private void Frame_TemplateChanged(object sender, EventArgs e) {
            if (Frame.Template != null && Frame.View != null) {
                RegisterCurrentObjectProperty(((MobileWindowTemplate)Frame.Template).ViewModelManager, Frame.View.ObjectTypeInfo, (MobileApplication)Application);
            }
        }
        private void UpdateCurrentObject() {
            MobileWindow window = (MobileWindow)Frame;
            // Only a saved object has a key to send. Writing it into CurrentObject.<key member>
            // lets the client-side store locate the object.
            if (View.CurrentObject != null && !ObjectSpace.IsNewObject(View.CurrentObject)) {
                if (View.ObjectTypeInfo.KeyMember != null) {
                    window.ViewModelManager.UpdatePropertyValue("CurrentObject." + View.ObjectTypeInfo.KeyMember.Name, ObjectSpace.GetKeyValue(View.CurrentObject));
                }
            }
            // The flag is true for no object, an unsaved object, or a non-persistent type. After a
            // new object is committed, this handler runs again and can report false.
            bool isNewCurrentObject = (View.CurrentObject == null || ObjectSpace.IsNewObject(View.CurrentObject) || !View.ObjectTypeInfo.IsPersistent);
            window.ViewModelManager.RegisterProperty("IsNewCurrentObject");
            window.ViewModelManager.UpdatePropertyValue("IsNewCurrentObject", isNewCurrentObject);
        }
        private void ObjectSpace_Committed(object sender, EventArgs e) {
            UpdateCurrentObject();
        }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            UpdateCurrentObject();
        }
        protected override void OnActivated() {
            base.OnActivated();
            Frame.TemplateChanged += new EventHandler(Frame_TemplateChanged);
            ObjectSpace.Committed += new EventHandler(ObjectSpace_Committed);
        }
        protected override void OnDeactivated() {
            base.OnDeactivated();
            Frame.TemplateChanged -= new EventHandler(Frame_TemplateChanged);
            ObjectSpace.Committed -= new EventHandler(ObjectSpace_Committed);
        }
    }
}
