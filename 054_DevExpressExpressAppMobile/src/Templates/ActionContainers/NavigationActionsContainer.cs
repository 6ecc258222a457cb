/*
 * Builds the client navigation model, titled "Menu", from this container's active, mobile-rendered
 * actions. A simple action becomes one command with an icon. For a single-choice action, the
 * children of each top-level item become commands, but only for the default group unless the
 * application shows all groups as a flat list. The default view is the selected item's command, or
 * failing that the first navigation item. Localization requests from items and extenders are
 * relayed through this container's event.
 */
using System;
using System.Collections.Generic;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Templates.ActionContainers;

namespace DevExpress.ExpressApp.Mobile.Templates.ActionContainers {
    public class NavigationActionsContainer : SimpleActionContainer, ISupportLocalizationCustomization {

        public NavigationActionsContainer(string containerId)
            : base(containerId) {
        }
        void actionItem_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
            OnCustomizeLocalization(e);
        }
        /// <summary>
        /// Items are added in action order, so simple actions added first come before navigation
        /// choice commands.
        /// </summary>
        public Mobile.MobileModel.Navigation CreateControls(GlobalModelManager globalModel) {
            Mobile.MobileModel.Navigation navigation = new Mobile.MobileModel.Navigation() { Title = "Menu" };
            foreach(ActionBase action in Actions) {
                if(action.Controller.Active && action.MobileRender()) {
                    if(action is SimpleAction) {
                        CommandActionItem actionItem = new CommandActionItem(globalModel, action);
                        actionItem.CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(actionItem_CustomizeLocalization);
                        List<Component> components;
                        // The components produced for a simple action are not added to the
                        // navigation.
                        Command command = actionItem.CreateControl(out components);
                        // The icon is embedded as Base64 from the action's image name.
                        command.Icon = ImageHelper.GetImageBase64(action.ImageName);
                        navigation.Items.Add(command);
                    } else if(action is SingleChoiceAction) {
                        SingleChoiceAction singleChoiceAction = (SingleChoiceAction)action;
                        foreach(ChoiceActionItem item in singleChoiceAction.Items) {
                            MobileApplication application = (MobileApplication)action.Application;
                            // Only the default navigation group is expanded unless
                            // ShowAllNavigationGroupsAsFlatList is set.
                            bool showGroup = item.Id == NavigationItemAttribute.DefaultGroupName;
                            if(showGroup || application.ShowAllNavigationGroupsAsFlatList) {
                                foreach(ChoiceActionItem controller in item.Items) {
                                    // A child with null Data is a nested group. It is logged and
                                    // skipped because groups cannot be shown here.
                                    if(controller.Data == null) {
                                        Tracing.Tracer.LogError(@"Creating a navigation item {0} failed. Navigation groups are not supported.", controller.Id);
                                        continue;
                                    }
                                    // Each extender subscribes to the action's ItemsChanged in its
                                    // constructor and keeps that subscription.
                                    NavigationItemGlobalModelExtender extender = new NavigationItemGlobalModelExtender(controller, globalModel, singleChoiceAction);
                                    extender.CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(extender_CustomizeLocalization);
                                    Command command = extender.CreateCommand();
                                    navigation.Items.Add(command);
                                    // Matches on the item id but stores the command's id. That id
                                    // may have been replaced by a WindowId in CreateCommand.
                                    if(singleChoiceAction.SelectedItem != null) {
                                        if(controller.Id == singleChoiceAction.SelectedItem.Id) {
                                            navigation.DefaultView = command.Id;
                                        }
                                    } else {
                                        // With no selection, the first navigation item becomes the
                                        // default, even if it is a simple action command added
                                        // earlier.
                                        if(navigation.DefaultView == null && navigation.Items.Count > 0) {
                                            navigation.DefaultView = navigation.Items[0].Id;
                                        }
                                    }
                                }
                            }
                        }
                        // Raised once per single-choice action, after all of its items have been
                        // added.
                        action.RaiseCustomizeControl(navigation);
                    }
                }
            }
            return navigation;
        }
        /// <summary>
        /// Relays an extender's localization request to this container's subscribers.
        /// </summary>
        void extender_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
            OnCustomizeLocalization(e);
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
