/*
 * Reminder dialog layout for a scheduler, built on the generic dialog layout base: it adds a CSS
 * class, fills the view model from the scheduler, names the client init function and reads its
 * settings from the scheduler's form options.
 */
using System.Web.UI;
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.ASPxScheduler.Dialogs {
	public class ReminderDialogLayout<TViewModel> : DialogLayoutBase<TViewModel> where TViewModel : ReminderDialogViewModel<TViewModel> {
		public ReminderDialogLayout(ASPxScheduler scheduler)
			: base(scheduler) {
		}
		/// <summary>
		/// The class is appended rather than replacing the base classes, so those stay on the
		/// dialog.
		/// </summary>
		protected override string DialogCssClass { get { return base.DialogCssClass + " dxsc-dialog-reminder"; } }
		protected sealed override void PrepareModel(TViewModel model) {
			model.Load(Scheduler);
		}
		protected override string GetDialogInitClientFunc() {
			return "ASPx.SchedulerGlobals.InitializeReminderForm";
		}
		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsForms.DialogLayoutSettings.ReminderDialog;
		}
	}
	public class ReminderDialogLayout : ReminderDialogLayout<ReminderDialogViewModel> {
		public ReminderDialogLayout(ASPxScheduler scheduler)
			: base(scheduler) {
		}
	}
}
