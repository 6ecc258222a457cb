/*
 * Base for mobile action items. It keeps the client model manager and builds a separate
 * ActionComponentFactory from it for each item, which subclasses use to create controls. Caption,
 * image, shortcut and tooltip changes have empty overrides here, so they do nothing.
 */
using System;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates.ActionContainers;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.ExpressApp.Mobile.MobileModel;
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile.Templates.ActionContainers {
    public abstract class MobileActionBaseItem : ActionBaseItem {
        /// <summary>
        /// Owned by this item alone, so event subscriptions on it affect only this item's controls.
        /// </summary>
        protected ActionComponentFactory factory;
        protected ClientModelManager clientModel;
        public MobileActionBaseItem(ClientModelManager clientModel, ActionBase action) : base(action) {
            this.clientModel = clientModel;
            this.factory = new ActionComponentFactory(clientModel);
        }
        protected override void SetCaption(string caption) {
        }
        protected override void SetConfirmationMessage(string message) {
            factory.GetExecuteActionClientScript(Action, null);
        }
        protected override void SetImage(ImageInfo imageInfo) {
        }
        protected override void SetShortcut(string shortcutString) {
        }
        protected override void SetToolTip(string toolTip) {
        }
    }
}
