/*
 * Adapts an action container view item to the mobile client. Each action registered here goes both
 * to the base item and to an internal ComponentActionContainer, which owns the Actions list and
 * ContainerId and builds the client control. CreateControlCore hands that container the
 * ClientModelManager stored by Setup, so Setup has to run before the control is created for the
 * container to get a manager.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.Templates;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileActionContainerViewItem : ActionContainerViewItem, IClientModelAware {
        ComponentActionContainer container;
        ClientModelManager clientModelManager;
        public MobileActionContainerViewItem(IModelActionContainerViewItem model, Type objectType)
            : base(model, objectType) {
            // Makes sure the model has an action container node, adding one keyed by this item's
            // Id, so the next line can read ActionContainer.Id without a null check.
            if(model.ActionContainer == null) {
                model.ActionContainer = model.AddNode<SystemModule.IModelActionContainer>(model.Id);
            }
            container = new ComponentActionContainer(model.ActionContainer.Id);
        }
        public override ReadOnlyCollection<ActionBase> Actions {
            get { return container.Actions; }
        }
        public override void BeginUpdate() { }
        public override String ContainerId {
            get { return container.ContainerId; }
            set { container.ContainerId = value; }
        }
        public override void EndUpdate() { }
        public override void Register(ActionBase action) {
            base.Register(action);
            container.Register(action);
        }
        protected override Object CreateControlCore() {
            return container.CreateControls(this.clientModelManager);
        }
        public void Setup(ClientModelManager clientModelManager) {
            this.clientModelManager = clientModelManager;
        }
        /// <summary>
        /// Narrows the base Control to the dictionary form built by the container; the cast throws
        /// if base.Control holds any other type.
        /// </summary>
        public new Dictionary<String, Object> Control {
            get { return (Dictionary<String, Object>)base.Control; }
        }
        public ClientModelManager ClientModelManager {
            get { return clientModelManager; }
        }
    }
}
