/*
 * Builds the Bootstrap layout of the in-place appointment editor. It takes the dialog's
 * appointment from the scheduler when constructed, loads the view model through an
 * AppointmentFormController for that appointment, and reads layout settings from
 * OptionsDialogs.AppointmentInplaceDialog.
 */
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
namespace DevExpress.Web.Bootstrap.Internal {
	public class AppointmentInplaceEditDialogLayout<TViewModel> : DialogLayoutBase<TViewModel>
		where TViewModel : AppointmentInplaceEditDialogViewModel<TViewModel> {
		protected new BootstrapScheduler Scheduler { get { return (BootstrapScheduler)base.Scheduler; } }
		protected DevExpress.XtraScheduler.Appointment Appointment { get; private set; }
		public AppointmentInplaceEditDialogLayout(BootstrapScheduler scheduler)
			: base(scheduler) {
			// The appointment is read once here; PrepareModel later loads the model from this same
			// instance.
			Appointment = scheduler.GetDialogRelatedAppointment();
		}
		public override void RegisterStyleSheets() { }
		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsDialogs.AppointmentInplaceDialog;
		}
		protected override void PrepareModel(TViewModel model) {
			model.Load(new AppointmentFormController(Scheduler, Appointment));
		}
		protected override string GetDialogInitClientFunc() {
			// Names the client function that initializes this layout in the browser.
			return "dx.BootstrapClientScheduler.OnInplaceAptFormLayoutInit";
		}
	}
}
