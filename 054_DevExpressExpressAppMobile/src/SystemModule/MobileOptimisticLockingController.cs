/*
 * Keeps the optimistic lock value of a detail view's object in step with the client view model.
 * After each commit, the object's current lock value is written to
 * CurrentObject.OptimisticLockFieldInDataLayer on the client. When the client model is restored,
 * the value the client holds is copied back onto the server object. Committed is attached on
 * activation, and ClientModelRestored once view controls exist, since it belongs to the template's
 * view model manager. On deactivation both are removed; the template handler is removed only when
 * a template is still present.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.Templates;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileOptimisticLockingController : ViewController {
        public const string OptimisticLockFieldInDataLayerField = "OptimisticLockFieldInDataLayer";
        public MobileOptimisticLockingController() {
            TargetViewType = ViewType.DetailView;
        }
        /// <summary>
        /// The copy runs only when the client's CurrentObject dictionary holds the lock field. The
        /// server object then carries the lock value the client last saw.
        /// </summary>
        private void ViewModelManager_ViewModelRestored(object sender, EventArgs e) {
            if (View.CurrentObject != null) {
                IDictionary<string, object> currentObject = (IDictionary<string, object>)((ViewModelManager)sender).GetPropertyValue("CurrentObject");
                if (currentObject != null && currentObject.ContainsKey(OptimisticLockFieldInDataLayerField)) {
                    object value = currentObject[OptimisticLockFieldInDataLayerField];
                    IMemberInfo memberInfo = View.ObjectTypeInfo.FindMember(OptimisticLockFieldInDataLayerField);
                    memberInfo.SetValue(View.CurrentObject, value);
                }
            }
        }
        /// <summary>
        /// The write is skipped when the type has no member named OptimisticLockFieldInDataLayer,
        /// so types without optimistic locking send nothing.
        /// </summary>
        private void ObjectSpace_Committed(object sender, EventArgs e) {
            if (View.CurrentObject != null) {
                ViewModelManager viewModelManager = ((MobileWindow)Frame).ViewModelManager;
                IMemberInfo memberInfo = View.ObjectTypeInfo.FindMember(OptimisticLockFieldInDataLayerField);
                if (memberInfo != null) {
                    object value = memberInfo.GetValue(View.CurrentObject);
                    viewModelManager.UpdatePropertyValue("CurrentObject." + OptimisticLockFieldInDataLayerField, value);
                }
            }
        }
        protected override void OnActivated() {
            base.OnActivated();
            ObjectSpace.Committed += new EventHandler(ObjectSpace_Committed);
        }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            ViewModelManager viewModelManager = ((MobileWindowTemplate)Frame.Template).ViewModelManager;
            viewModelManager.ClientModelRestored += new EventHandler<EventArgs>(ViewModelManager_ViewModelRestored);
        }
        protected override void OnDeactivated() {
            base.OnDeactivated();
            ObjectSpace.Committed -= new EventHandler(ObjectSpace_Committed);
            if (Frame.Template != null) {
                ViewModelManager viewModelManager = ((MobileWindowTemplate)Frame.Template).ViewModelManager;
                viewModelManager.ClientModelRestored -= new EventHandler<EventArgs>(ViewModelManager_ViewModelRestored);
            }
        }
    }
}
