/*
 * Wraps an action as a single client component. CreateControl asks the item's component factory
 * for the action's control and any extra components, forwarding the factory's localization
 * requests through this item's own event during that call. It then syncs the control with the
 * action and raises the action's control customization.
 */
using System;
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
    public class ComponentActionItem : MobileActionBaseItem, ISupportLocalizationCustomization {
        /// <summary>
        /// Unset until CreateControl runs; SetEnabled and SetVisible dereference it without a
        /// check.
        /// </summary>
        Component control;
        public ComponentActionItem(ClientModelManager clientModel, ActionBase action) : base(clientModel, action) { }
        void factory_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
            OnCustomizeLocalization(e);
        }
        /// <summary>
        /// Both enabled and visible changes set the control's visibility from the factory's check
        /// of whether the action is active; the passed value is not used.
        /// </summary>
        protected override void SetEnabled(bool enabled) {
            control.Visible = factory.GetActionActive(Action);
        }
        protected override void SetVisible(bool visible) {
            control.Visible = factory.GetActionActive(Action);
        }
        public Component CreateControl(out Component[] additionalComponents) {
            // Subscribed only for the factory call and then removed, so only localization requests
            // for this control are forwarded.
            factory.CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(factory_CustomizeLocalization);
            control = factory.CreateComponent(Action, out additionalComponents);
            factory.CustomizeLocalizedValue -= new EventHandler<LocalizeValueEventArgs>(factory_CustomizeLocalization);
            // Runs after control is assigned, so the Set overrides have a target.
            SynchronizeWithAction();
            Action.RaiseCustomizeControl(control);
            return control;
        }
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected virtual void OnCustomizeLocalization(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
