/*
 * Chooses the Bootstrap renderers for the scheduler's forms and offers a shared factory for modal
 * popups. GetViewModelDialogRenderer maps the owner's active form type to a dialog renderer, and
 * CreateFormRenderer handles only the inplace appointment form. CreateModalWindow builds a
 * centered, fading popup that is already attached to its parent.
 */
using System;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerFormBlock : FormBlock {
        public BootstrapSchedulerFormBlock(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
        public new BootstrapScheduler Owner { get { return (BootstrapScheduler)base.Owner; } }

        protected internal override ResponsiveFormRenderer GetViewModelDialogRenderer() {
            // Five form types have a Bootstrap dialog renderer. Any other active form type,
            // including the inplace form, returns null, so callers must handle a missing renderer.
            switch(Owner.ActiveFormType) {
                case SchedulerFormType.Appointment: return new BootstrapSchedulerAppointmentDialogRenderer(Owner);
                case SchedulerFormType.GotoDate: return new BootstrapSchedulerGotoDateDialogRenderer(Owner);
                case SchedulerFormType.RecurringAppointmentDelete: return new BootstrapSchedulerRecurrentAppointmentDeleteDialogRenderer(Owner);
                case SchedulerFormType.RecurringAppointmentEdit: return new BootstrapSchedulerRecurrentAppointmentEditDialogRenderer(Owner);
                case SchedulerFormType.Reminders: return new BootstrapSchedulerRemindersDialogRenderer(Owner);
                default: return null;
            }
        }
        protected override FormRendererBase CreateFormRenderer(SchedulerFormType type) {
            switch(type) {
                case SchedulerFormType.AppointmentInplace:  return new BoostrapSchedulerAppointmentInplaceFormRenderer(Owner);
                // Every type other than AppointmentInplace throws NotSupportedException, so only
                // the inplace form can be built through this path.
                default: throw new System.NotSupportedException();
            }
        }
        /// <summary>
        /// The popup shows on page load without view state, closes on Escape or through its close
        /// button, and always adapts, centered both ways. The given cssClass is combined with
        /// whatever control class the copied cssClasses supply.
        /// </summary>
        public static BootstrapDialogPopupControl CreateModalWindow(WebControl parent, string cssClass, BootstrapCssClasses cssClasses, string id, BootstrapDialogSizing sizing) {
            var dialog = new BootstrapDialogPopupControl();
            dialog.ID = id;
            dialog.ShowOnPageLoad = true;
            dialog.CssClasses.Assign(cssClasses);
            dialog.CssClasses.Control = RenderUtils.CombineCssClasses(dialog.CssClasses.Control, cssClass);
            dialog.SettingsBootstrap.Sizing = sizing;
            dialog.EnableViewState = false;
            dialog.CloseOnEscape = true;
            dialog.CloseAction = CloseAction.CloseButton;
            dialog.EnableClientSideAPI = true;
            dialog.PopupAnimationType = AnimationType.Fade;
            dialog.PopupHorizontalAlign = PopupHorizontalAlign.WindowCenter;
            dialog.PopupVerticalAlign = PopupVerticalAlign.WindowCenter;
            dialog.SettingsAdaptivity.Mode = PopupControlAdaptivityMode.Always;
            dialog.SettingsAdaptivity.VerticalAlign = PopupAdaptiveVerticalAlign.Middle;
            dialog.SettingsAdaptivity.HorizontalAlign = PopupAdaptiveHorizontalAlign.Center;

            // The dialog is added to the parent before it is returned, so callers receive a
            // control that is already in the tree.
            parent.Controls.Add(dialog);
            return dialog;
        }
    }
}
