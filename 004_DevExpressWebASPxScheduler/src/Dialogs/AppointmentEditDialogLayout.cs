/*
 * Builds the appointment editing dialog on top of the generic scheduler dialog layout. The
 * appointment is taken from the scheduler's currently edited appointment; when there is none, a
 * placeholder normal appointment is created instead. That appointment feeds a form controller that
 * loads the view model. The class also supplies the dialog's extra CSS class, its client init
 * function name and the scheduler's appointment dialog layout settings.
 */
using DevExpress.XtraScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxScheduler.Dialogs {
	public abstract class AppointmentEditDialogLayout<TViewModel> : DialogLayoutBase<TViewModel> where TViewModel : AppointmentEditDialogViewModel<TViewModel> {
		/// <summary>
		/// Caches the resolved appointment so later reads reuse the same instance.
		/// </summary>
		Appointment appointment;

		public AppointmentEditDialogLayout(ASPxScheduler scheduler) : base(scheduler) {}

		protected Appointment Appointment {
			get {
				if (appointment == null) {
					appointment = Scheduler.GetEditedAppointment();
					// With no appointment under edit, a fresh normal appointment gets the fixed
					// "_APTNULL" id, so the dialog still has an object to bind to.
					if (appointment == null) {
						appointment = Scheduler.Storage.CreateAppointment(AppointmentType.Normal);
						((IIdProvider)appointment).SetId("_APTNULL");
					}
				}
				return appointment;
			}
		}
		/// <summary>
		/// Sealed so every derived dialog loads its model from the same controller over this
		/// appointment.
		/// </summary>
		protected sealed override void PrepareModel(TViewModel model) {
			model.Load(new AppointmentFormController(Scheduler, Appointment));
		}

		protected override string DialogCssClass {
			get { 
				// Keeps the base "dxsc-dialog" class and adds the appointment-specific one,
				// separated by a space.
				return base.DialogCssClass + " dxsc-dialog-appoinment";
			}
		}

		protected override string GetDialogInitClientFunc() {
			return "ASPx.SchedulerGlobals.InitializeAppointmentEditForm";
		}

		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsForms.DialogLayoutSettings.AppointmentDialog;
		}
	}

	public class AppointmentEditDialogLayout : AppointmentEditDialogLayout<AppointmentEditDialogViewModel> {
		public AppointmentEditDialogLayout(ASPxScheduler scheduler) : base(scheduler) { }
	}
}
