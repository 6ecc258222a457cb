/*
 * Renders every action of this container whose controller is active and that passes MobileRender
 * into a full-width StackPanel. Each action gets a ComponentActionItem bound to the given client
 * model. Its main component is styled with full width and a margin and is followed by any
 * additional components it returns. Localization events from the items are re-raised through this
 * container's own event. actionItems is rebuilt on each CreateControls call and emptied on
 * Dispose.
 */
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.Templates.ActionContainers;
using DevExpress.ExpressApp.Templates.ActionContainers;
using System;
using System.Collections.Generic;

namespace DevExpress.ExpressApp.Mobile.Templates {
    public class ComponentActionContainer : SimpleActionContainer, ISupportLocalizationCustomization {
        private Dictionary<ActionBase, MobileActionBaseItem> actionItems;
        public ComponentActionContainer(string containerId)
            : base(containerId) {
            actionItems = new Dictionary<ActionBase, MobileActionBaseItem>();
        }
        /// <summary>
        /// Re-raises item localization events so subscribers to this container can adjust text from
        /// every action item.
        /// </summary>
        private void actionItem_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
            OnCustomizeLocalization(e);
        }
        public Component CreateControls(ClientModelManager viewModel) {
            var components = new List<Component>();
            actionItems.Clear();
            foreach(ActionBase action in Actions) {
                if(action.Controller.Active && action.MobileRender()) {
                    var actionItem = new ComponentActionItem(viewModel, action);
                    actionItem.CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(actionItem_CustomizeLocalization);
                    // Keyed by action, so an action appearing twice in Actions would make Add
                    // throw ArgumentException.
                    actionItems.Add(action, actionItem);
                    Component[] additionalComponents;
                    var component = actionItem.CreateControl(out additionalComponents);
                    component.AddStyle("width", "100%");
                    component.AddStyle("margin", "0px 10px 10px 10px");
                    components.Add(component);
                    // Extra components, such as action sheets, follow the main component in the
                    // panel.
                    if(additionalComponents != null) {
                        components.AddRange(additionalComponents);
                    }
                }
            }
            var tableLayout = new StackPanel() { Components = components };
            tableLayout.AddStyle("width", "100%");
            return tableLayout;
        }
        public override void Dispose() {
            base.Dispose();
            actionItems.Clear();
        }
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected virtual void OnCustomizeLocalization(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                this.CustomizeLocalizedValue(this, args);
            }
        }
    }
}
