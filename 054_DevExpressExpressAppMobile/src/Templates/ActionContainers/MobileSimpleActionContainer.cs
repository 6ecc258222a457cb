/*
 * Turns this container's actions into mobile commands and components for the client. Only actions
 * whose controller is active and that render on mobile are used. Each action is wrapped in a
 * CommandActionItem, and the item's localization requests are relayed through this container's own
 * CustomizeLocalizedValue event. Every resulting command is placed in the same mobile container
 * for desktop, phone and tablet.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Templates.ActionContainers;
using Component = DevExpress.ExpressApp.Mobile.MobileModel.Component;

namespace DevExpress.ExpressApp.Mobile.Templates.ActionContainers {
    [Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class MobileSimpleActionContainer : SimpleActionContainer, ISupportLocalizationCustomization, IMobileActionContainerControlsCreator {
        /// <summary>
        /// The mobile container id that every generated command is assigned to, on all three device
        /// kinds.
        /// </summary>
        private readonly string mobileContainerId;

        public MobileSimpleActionContainer(string containerId, string mobileContainerId)
            : base(containerId) {
            this.mobileContainerId = mobileContainerId;
        }

        /// <summary>
        /// Relays an action item's localization request to this container's subscribers.
        /// </summary>
        void actionItem_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
            OnCustomizeLocalization(e);
        }

        #region ISupportLocalizationCustomization

        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;

        protected virtual void OnCustomizeLocalization(LocalizeValueEventArgs args) {
            if (CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
        #endregion
        #region IMobileActionContainerControlsCreator Members
        /// <summary>
        /// Appends one command per qualifying action to the caller's commands list and returns the
        /// components those commands produced. The result is empty if no action qualifies.
        /// </summary>
        public List<Component> CreateControls(ClientModelManager viewModel, List<Command> commands) {
            List<Component> results = new List<Component>();
            foreach(ActionBase action in Actions) {
                if(action.Controller.Active && action.MobileRender()) {
                    CommandActionItem actionItem = new CommandActionItem(viewModel, action);
                    // A handler is attached to each new item, so customizing is applied per
                    // command.
                    actionItem.CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(actionItem_CustomizeLocalization);
                    List<Component> components;
                    Command command = actionItem.CreateControl(out components);
                    // The same container id is used for desktop, phone and tablet.
                    command.Container = new Dictionary<string, string>() { { "desktop", mobileContainerId }, {"phone", mobileContainerId}, {"tablet", mobileContainerId} };
                    results.AddRange(components);
                    commands.Add(command);
                }
            }
            return results;
        }
        #endregion
    }
}
