/*
 * Adapts the Link and Unlink actions for mobile. Changes are committed automatically, and an empty
 * lookup list serves as the link view when there is no master object. During client application
 * creation, the link action's master object is read from the client path
 * "RootViewModel.CurrentObject". The Link action's controls are placed in the menu before other
 * items.
 */
using System.Collections;
using System.Collections.Generic;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.SystemModule;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileLinkUnlinkController : LinkUnlinkController {
        public MobileLinkUnlinkController() {
            AutoCommit = true;
        }
        /// <summary>
        /// With a lookup helper and no master object, the link view is an empty lookup-mode list
        /// view of MasterObjectType. In every other case the base class builds the view.
        /// </summary>
        protected override ListView CreateLinkViewCore() {
            if (LookUpEditorHelper != null && MasterObject == null) {
                ListView linkedView = LookUpEditorHelper.CreateEmptyListView(MasterObjectType);
                SetLookupMode(linkedView.CollectionSource as LookupEditPropertyCollectionSource);
                return linkedView;
            }
            return base.CreateLinkViewCore();
        }

        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            MobileApplication application = (MobileApplication)Application;
            if (application.ClientApplicationCreating) {
                LinkAction.SetClientScriptMasterObjectProperty("RootViewModel.CurrentObject");
            }
        }
        protected override void OnActivated() {
            base.OnActivated();
            LinkAction.CustomizeControl += Action_CustomizeControl;
        }
        protected override void OnDeactivated() {
            base.OnDeactivated();
            LinkAction.CustomizeControl -= Action_CustomizeControl;
        }
        /// <summary>
        /// The control may be one object or a collection of them. Each element is passed to
        /// CustomizeActionControl with the sending action.
        /// </summary>
        private void Action_CustomizeControl(object sender, CustomizeControlEventArgs e) {
            if (e.Control is IEnumerable) {
                foreach (object control in (IEnumerable)e.Control) {
                    CustomizeActionControl((ActionBase)sender, control);
                }
            }
            else {
                CustomizeActionControl((ActionBase)sender, e.Control);
            }
        }

        /// <summary>
        /// Only Command controls are changed, by setting LocateInMenu to "before". Overrides can
        /// handle other control types.
        /// </summary>
        protected virtual void CustomizeActionControl(ActionBase action, object control) {
            if (control is Command) {
                ((Command)control).LocateInMenu = "before";
            }
        }
    }
}
