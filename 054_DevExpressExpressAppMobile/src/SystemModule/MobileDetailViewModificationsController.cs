/*
 * Records property changes made in a detail view's object space into an objects state manager.
 * That state can be read out, replaced from a state holder, or restored into an object space.
 * While the controller is active it listens to the view's object space. Each change goes to
 * TraceObjectChange, a commit or full reload clears all stored state, and reloading a single
 * object clears only that object's state. The manager is created once in the constructor through
 * the overridable CreateObjectsStateManager.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Actions;
namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileDetailViewModificationsController : ViewController<DetailView>, IStateController {
        private IObjectsStateManager objectsStateManager;
        public MobileDetailViewModificationsController() {
            objectsStateManager = CreateObjectsStateManager();
        }
        /// <summary>
        /// Subscribe and Unsubscribe must list the same four handlers. Delegates built from the
        /// same method on the same instance compare equal, so each removal cancels its addition.
        /// </summary>
        private void Subscribe(IObjectSpace os) {
            os.ObjectChanged += new EventHandler<ObjectChangedEventArgs>(ObjectSpace_ObjectChanged);
            os.Committed += new EventHandler(ObjectSpace_Committed);
            os.Reloaded += new EventHandler(ObjectSpace_Reloaded);
            os.ObjectReloaded += new EventHandler<ObjectManipulatingEventArgs>(ObjectSpace_ObjectReloaded);
        }
        private void Unsubscribe(IObjectSpace os) {
            os.ObjectChanged -= new EventHandler<ObjectChangedEventArgs>(ObjectSpace_ObjectChanged);
            os.Committed -= new EventHandler(ObjectSpace_Committed);
            os.Reloaded -= new EventHandler(ObjectSpace_Reloaded);
            os.ObjectReloaded -= new EventHandler<ObjectManipulatingEventArgs>(ObjectSpace_ObjectReloaded);
        }
        private void ObjectSpace_Reloaded(object sender, EventArgs e) {
            objectsStateManager.ClearState();
        }
        private void ObjectSpace_Committed(object sender, EventArgs e) {
            objectsStateManager.ClearState();
        }
        private void ObjectSpace_ObjectReloaded(object sender, ObjectManipulatingEventArgs e) {
            objectsStateManager.ClearObjectState(e.Object);
        }
        private void ObjectSpace_ObjectChanged(object sender, ObjectChangedEventArgs e) {
            TraceObjectChange((IObjectSpace)sender, e.Object, e.PropertyName);
        }
        protected virtual void TraceObjectChange(IObjectSpace os, object obj, string propertyName) {
            // Changes to the current object are always stored. Other objects are stored only if
            // they are not new in the view's object space. The flag passed on tells the manager
            // which of the two cases applied.
            bool isCurrentObject = object.Equals(View.CurrentObject, obj);
            if(isCurrentObject || !View.ObjectSpace.IsNewObject(obj)) {
                objectsStateManager.StorePropertyValue(obj, propertyName, os, isCurrentObject);
            }
        }
        protected override void OnActivated() {
            base.OnActivated();
            Subscribe(View.ObjectSpace);
        }
        protected override void OnDeactivated() {
            base.OnDeactivated();
            Unsubscribe(View.ObjectSpace);
        }

        protected virtual IObjectsStateManager CreateObjectsStateManager() {
            return new ObjectsStateManager();
        }
        public IObjectsStateManager ObjectsStateManager {
            get { return objectsStateManager; }
        }
        public void SetObjectsState(IList<object> previousObjectState) {
            objectsStateManager.SetState(previousObjectState);
        }
        public void RestoreObjectsState(IObjectSpace objectSpace, object currentObject = null) {
            objectsStateManager.RestoreObjectsState(objectSpace, currentObject);
        }

        /// <summary>
        /// Restoring through IStateController only replaces the stored object states. Nothing is
        /// written into an object space until RestoreObjectsState is called.
        /// </summary>
        void IStateController.RestoreState(IStateHolder stateHolder) {
            SetObjectsState(stateHolder.ObjectsStates);
        }
    }
}
