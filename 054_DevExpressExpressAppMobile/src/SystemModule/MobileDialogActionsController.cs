/*
 * When the window has a DialogController, hooks control customization on its Cancel and Accept
 * actions. For each mobile Command control they produce, LocateInMenu is set to "before", and the
 * Cancel command's location is also set to "before". The two action references are kept so the
 * handlers can be removed on deactivation.
 */
using System.Collections;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.SystemModule;
namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileDialogActionsController : WindowController {
        private ActionBase cancelAction;
        private ActionBase acceptAction;
        protected override void OnActivated() {
            base.OnActivated();
            DialogController dialogController = Frame.GetController<DialogController>();
            if(dialogController != null) {
                cancelAction = dialogController.CancelAction;
                acceptAction = dialogController.AcceptAction;
                cancelAction.CustomizeControl += Action_CustomizeControl;
                acceptAction.CustomizeControl += Action_CustomizeControl;
            }
        }
        protected override void OnDeactivated() {
            base.OnDeactivated();
            // The null checks cover windows without a DialogController, where OnActivated stored
            // nothing. Clearing the fields lets a later activation start fresh.
            if(cancelAction != null) {
                cancelAction.CustomizeControl -= Action_CustomizeControl;
                cancelAction = null;
            }
            if(acceptAction != null) {
                acceptAction.CustomizeControl -= Action_CustomizeControl;
                acceptAction = null;
            }
        }
        private void Action_CustomizeControl(object sender, CustomizeControlEventArgs e) {
            // An action may hand over several controls as one enumerable. Each one is customized
            // on its own, and controls that are not Commands are left unchanged.
            if(e.Control is IEnumerable) {
                foreach(object control in (IEnumerable)e.Control) {
                    CustomizeActionControl((ActionBase)sender, control);
                }
            } else {
                CustomizeActionControl((ActionBase)sender, e.Control);
            }
        }
        protected virtual void CustomizeActionControl(ActionBase action, object control) {
            if(control is Command) {
                CustomizeActionCommand(action, (Command)control);
            }
        }
        private void CustomizeActionCommand(ActionBase action, Command actionCommand) {
            actionCommand.LocateInMenu = "before";
            // This is a reference comparison with the cancel action captured at activation. Any
            // other action, including accept, gets only the LocateInMenu setting.
            if(action == cancelAction) {
                actionCommand.location = "before";
            }
        }
    }
}
