/*
 * Turns one navigation choice item into a client Command. The command's visibility is bound to a
 * model property named after the item id plus "_Active". The constructor subscribes to the
 * action's ItemsChanged so that property is recomputed whenever the items change. CreateCommand
 * localizes the caption, registers and binds the property, and, when the item carries a parameter
 * dictionary, sets the id and execute script from it.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.MobileModel;

namespace DevExpress.ExpressApp.Mobile.Templates.ActionContainers {
    public class NavigationItemGlobalModelExtender : ISupportLocalizationCustomization {
        private ChoiceActionItem actionItem;
        private ClientModelManager clientModel;
        private SingleChoiceAction action;
        /// <summary>
        /// The item's id as a client identifier followed by "_Active". It is the model property
        /// that drives visibility.
        /// </summary>
        private string itemIdPrefix;
        public NavigationItemGlobalModelExtender(ChoiceActionItem actionItem, ClientModelManager clientModel, SingleChoiceAction action) {
            this.actionItem = actionItem;
            itemIdPrefix = actionItem.Id.ToClientIdentifier() + "_Active";
            this.clientModel = clientModel;
            this.action = action;
            this.action.ItemsChanged += new EventHandler<ItemsChangedEventArgs>(NavigationItemObserver_ItemsChanged);
        }

        /// <summary>
        /// Recomputes visibility as Active &amp;&amp; Enabled on any item change, not only changes
        /// to this item.
        /// </summary>
        void NavigationItemObserver_ItemsChanged(object sender, ItemsChangedEventArgs e) {
            clientModel.UpdatePropertyValue(itemIdPrefix, actionItem.Active && actionItem.Enabled);
        }
        
        public Mobile.MobileModel.Command CreateCommand() {
            // The caption goes through the localization event, and handlers may replace
            // LocalizedValue before it is used as the title.
            LocalizeChoiceActionItemPropertyEventArgs localizeValue = new LocalizeChoiceActionItemPropertyEventArgs("Caption", actionItem.Caption, action, actionItem);
            OnCustomizeLocalization(localizeValue);
            Mobile.MobileModel.Command result = new Mobile.MobileModel.Command();
            result.Icon = ImageHelper.GetImageBase64(actionItem.ImageName);
            result.Title = localizeValue.LocalizedValue;
            // The property is registered before BindToModel binds to it.
            clientModel.RegisterProperty(itemIdPrefix);
            // The "=" prefix makes Visible a binding expression rather than a literal value.
            result.Visible = "=" + clientModel.BindToModel(itemIdPrefix, actionItem.Active && actionItem.Enabled);
            result.Id = actionItem.Id;
            // Only when the item's parameter data is a string dictionary does the command get an
            // OnExecute script, and its id becomes the "WindowId" entry if one is present.
            // Otherwise the item id is kept.
            if(actionItem.GetClientScriptOnExecuteActionParameterData() is Dictionary<string, string>) {
                string windowId;
                if(((Dictionary<string, string>)actionItem.GetClientScriptOnExecuteActionParameterData()).TryGetValue("WindowId", out windowId)) {
                    result.Id = windowId;
                }
                ActionComponentFactory componentFactory = new ActionComponentFactory(clientModel);
                Mobile.MobileModel.SingleChoiceActionParameter actionParameter = componentFactory.CreateSingleChoiceActionParameter(action, actionItem);
                result.OnExecute = componentFactory.GetExecuteActionClientScript(action, actionParameter);
            }
            return result;
        }
        #region ISupportLocalizationCustomization Members

        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;

        protected virtual void OnCustomizeLocalization(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }

        #endregion
    }
}
