/*
 * Builds the dialog shown before editing a recurring appointment. It loads its view model from the
 * scheduler, reads its layout from the scheduler's RecurrentAppointmentEditDialog settings and
 * registers its own client init function.
 */
using DevExpress.Utils;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.Web.ASPxScheduler.Dialogs;
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	public class RecurrentAppointmentEditDialogLayout<TViewModel> : DialogLayoutBase<TViewModel>
		where TViewModel : RecurrentAppointmentEditDialogViewModel<TViewModel> {
		public RecurrentAppointmentEditDialogLayout(ASPxScheduler scheduler)
			: base(scheduler) {
		}
		/// <summary>
		/// Shares the recur-apt-action class with the delete dialog, and adds action-edit to tell
		/// them apart.
		/// </summary>
		protected override string DialogCssClass { get { return base.DialogCssClass + " dxsc-dialog-recur-apt-action dxsc-dialog-action-edit"; } }
		/// <summary>
		/// Sealed so that derived layouts always populate the model from the scheduler.
		/// </summary>
		protected sealed override void PrepareModel(TViewModel model) {
			model.Load(Scheduler);
		}
		protected override string GetDialogInitClientFunc() {
			return "ASPx.SchedulerGlobals.InitializeRecurrentAppointmentEditActionForm";
		}
		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsForms.DialogLayoutSettings.RecurrentAppointmentEditDialog;
		}
	}
	/// <summary>
	/// The closed form used with the standard view model.
	/// </summary>
	public class RecurrentAppointmentEditDialogLayout : RecurrentAppointmentEditDialogLayout<RecurrentAppointmentEditDialogViewModel> {
		public RecurrentAppointmentEditDialogLayout(ASPxScheduler scheduler)
			: base(scheduler) {
		}
	}
}
