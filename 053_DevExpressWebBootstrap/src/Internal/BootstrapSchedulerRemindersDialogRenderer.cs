/*
 * Renders the scheduler's reminder dialog as a Bootstrap modal. The form content comes from the
 * reminder dialog settings in the scheduler's OptionsDialogs. BootstrapSchedulerFormBlock builds
 * the window with medium sizing, this renderer's form class name and the scheduler's popup CSS
 * classes.
 */
namespace DevExpress.Web.Bootstrap.Internal {
    using System.Web.UI;
    using DevExpress.Web.ASPxScheduler.Internal;

    public class BootstrapSchedulerRemindersDialogRenderer : RemindersDialogRenderer {
        protected internal new BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
        public BootstrapSchedulerRemindersDialogRenderer(BootstrapScheduler control)
            : base(control) {
        }
        protected internal override string FormClassName { get { return "dxbs-modal-reminder"; } }
        protected override Control CreateDefaultFormControl() {
            return Control.OptionsDialogs.ReminderDialog.CreateDialogControl();
        }
        protected internal override ASPxPopupControl CreateModalWindowForm(System.Web.UI.WebControls.WebControl parent) {
            return BootstrapSchedulerFormBlock.CreateModalWindow(parent, FormClassName, Control.CssClassesPopupForm, FormContainerId, BootstrapDialogSizing.Medium);
        }
    }
}
