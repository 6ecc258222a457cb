/*
 * Sets the client view-model property "IsModified" to true whenever the view's object space
 * commits or refreshes. Handlers are attached on activation and detached on deactivation.
 */
using System;
using System.ComponentModel;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Xpo;
using DevExpress.ExpressApp.Mobile.MobileModel;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileListViewRefreshController : ViewController {
        public MobileListViewRefreshController()
            : base() {
        }

        #region ObjectSpace events handler
        private void ObjectSpace_Refreshing(object sender, CancelEventArgs e) {
            SetModified();
        }

        private void ObjectSpace_Committed(object sender, EventArgs e) {
            SetModified();
        }

        /// <summary>
        /// Registers the property and then pushes true. Nothing in this controller sets it back to
        /// false.
        /// </summary>
        private void SetModified() {
            // Throws InvalidCastException if the frame is not a MobileWindow.
            ViewModelManager viewModelManager = ((MobileWindow)Frame).ViewModelManager;
            ModelProperty property = viewModelManager.RegisterProperty("IsModified");
            viewModelManager.UpdatePropertyValue(property.Name, true);
        }

        protected override void OnActivated() {
            base.OnActivated();
            // The same null check guards the unsubscription, so the two stay symmetric.
            if(ObjectSpace != null) {
                ObjectSpace.Committed += ObjectSpace_Committed;
                ObjectSpace.Refreshing += ObjectSpace_Refreshing;
            }
            
        }

        protected override void OnDeactivated() {
            base.OnDeactivated();
            if(ObjectSpace != null) {
                ObjectSpace.Committed -= ObjectSpace_Committed;
                ObjectSpace.Refreshing -= ObjectSpace_Refreshing;
            }
        
        }
        #endregion
    }
}
