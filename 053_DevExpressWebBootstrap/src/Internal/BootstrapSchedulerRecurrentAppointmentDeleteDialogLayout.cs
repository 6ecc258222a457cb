/*
 * Bootstrap layout of the dialog for deleting a recurring appointment. It uses the base layout
 * with Bootstrap CSS classes, registers no style sheets, and reads layout settings from
 * OptionsDialogs.RecurrentAppointmentDeleteDialog.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerRecurrentAppointmentDeleteDialogLayout<TViewModel> : RecurrentAppointmentDeleteDialogLayout<TViewModel>, ISimpleRenderControl
		where TViewModel : RecurrentAppointmentDeleteDialogViewModel<TViewModel> {
		protected new BootstrapScheduler Scheduler { get { return (BootstrapScheduler)base.Scheduler; } }
		public BootstrapSchedulerRecurrentAppointmentDeleteDialogLayout(BootstrapScheduler control) : base(control) {}
		public override void RegisterStyleSheets() { }
		protected override string DialogCssClass {
			// The same class is used by the recurring edit dialog layout, so both dialogs share
			// styling.
			get { return "dxbs-dialog-recur-apt-action"; }
		}
		protected override string DialogContainerCssClass {
			get { return "dxbs-dialog"; }
		}
		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsDialogs.RecurrentAppointmentDeleteDialog;
		}
	}
}
