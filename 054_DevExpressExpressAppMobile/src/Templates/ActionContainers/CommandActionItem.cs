/*
 * Wraps an action as a toolbar command. CreateControl builds a Command with the localized caption,
 * asks the item's component factory for the action's real control, and copies that control's click
 * script and icon onto the command. While the factory builds controls, its localization requests
 * are forwarded through this item's CustomizeLocalizedValue event. Enabled and visible changes
 * both set the command's visibility from the factory's active check, and they do nothing until
 * CreateControl has run.
 */
using System;
using System.Collections.Generic;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates.ActionContainers;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;

namespace DevExpress.ExpressApp.Mobile.Templates.ActionContainers {
    public class CommandActionItem : MobileActionBaseItem, ISupportLocalizationCustomization {
        /// <summary>
        /// Null until CreateControl assigns it, so the Set overrides skip it before then.
        /// </summary>
        Command command;
        public CommandActionItem(ClientModelManager clientModel, ActionBase action) : base(clientModel, action) {
        }
        void factory_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
            OnCustomizeLocalization(e);
        }
        protected override void SetEnabled(bool enabled) {
            if (command != null)
            {
                command.Visible = factory.GetActionActive(Action);
            }
        }
        protected override void SetVisible(bool visible) {
            if (command != null)
            {
                command.Visible = factory.GetActionActive(Action);
            }
        }
        Command CreateCommand(ActionBase action) {
            LocalizeActionPropertyEventArgs args = new LocalizeActionPropertyEventArgs("Caption", action.Caption, action);
            OnCustomizeLocalization(args);
            // Actions with an image get ShowText set so that on phones their text appears only in
            // the menu.
            Command command = new Command() { Id = action.Id, Title = args.LocalizedValue, LocateInMenu = "auto" };
            if(!String.IsNullOrEmpty(action.ImageName)) { 
                command.ShowText = new Dictionary<string, object>() { { "phone", "inMenu" } }; 
            }
            return command;
        }
        public Command CreateControl(out List<Component> components) {
            this.command = CreateCommand(Action);
            components = new List<Component>();
            // Subscribed only around the factory call and removed afterwards, so this item
            // forwards localization requests only for its own controls.
            factory.CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(factory_CustomizeLocalization);
            Component[] additionalComponents;
            Component control = factory.CreateComponent(Action, out additionalComponents);
            control.AddStyle("width", "100%");
            control.AddStyle("margin", "0px 10px 10px 10px");
            // A control that is not a Button is added to components and replaced by a button from
            // the factory; the casts below expect control to be a Button.
            if(!(control is Button)) {
                components.Add(control);
                control = factory.HideBehindButton(Action, control);
            }
            // The factory's extra components follow the hidden control in the list.
            if(additionalComponents != null) {
                components.AddRange(additionalComponents);
            }
            factory.CustomizeLocalizedValue -= new EventHandler<LocalizeValueEventArgs>(factory_CustomizeLocalization);
            this.command.OnExecute = ((Button)control).OnClick;
            this.command.Icon = ((Button)control).Icon;
            // Runs after command is assigned, so SetEnabled and SetVisible reach it.
            SynchronizeWithAction();
            // CustomizeControl receives the command first, then every component in order.
            List<object> args = new List<object>(components);
            args.Insert(0, command);
            Action.RaiseCustomizeControl(args);
            return command;
        }
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected virtual void OnCustomizeLocalization(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
