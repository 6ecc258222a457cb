/*
 * Handles the Go To Date dialog's two buttons. The action command moves the scheduler to the date
 * and view chosen in the dialog's view model. The cancel command does nothing, which leaves the
 * base dialog logic to close the form.
 */
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Commands;
using DevExpress.XtraScheduler.Services;
using DevExpress.Web.ASPxScheduler.Dialogs;
namespace DevExpress.Web.ASPxScheduler.Commands.Dialogs {
	public class GotoDateDialogCommand : DialogCommandBase<IGotoDateDialogViewModel, GotoDateDialogViewModel> {
		public GotoDateDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("For internal use only.")]
		public override bool RequiresControlHierarchy { get { return true; } }
		[System.ComponentModel.Description("Provides the unique identifier of the \"Go To Date\" dialog's command.")]
		public override string Id { get { return "GOTODATEFORM"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.GotoDateFormVisibility; } }
		protected override string FormId { get { return "GotoDateForm"; } }
		protected internal override void ExecuteCore() {
			// The navigation service is looked up on the inner control; if it is not registered,
			// navigation is skipped silently, but the form is still marked closable by Execute.
			IDateTimeNavigationService navigationService = (IDateTimeNavigationService)Control.InnerControl.GetService(typeof(IDateTimeNavigationService));
			if (navigationService != null) {
				// ViewType from the view model is cast to SchedulerViewType, so its value must
				// match that enumeration.
				navigationService.GoToDate(ViewModel.Date, (SchedulerViewType)ViewModel.ViewType);
			}
		}
	}
	public class GotoDateCancelDialogCommand : DialogCommandBase {
		public GotoDateCancelDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the \"Go To Date\" dialog's Cancel command.")]
		public override string Id { get { return "GOTODATEFORMCANCEL"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.GotoDateFormVisibility; } }
		protected override string FormId { get { return "GotoDateForm"; } }
		protected internal override void ExecuteCore() {
		}
	}
}
