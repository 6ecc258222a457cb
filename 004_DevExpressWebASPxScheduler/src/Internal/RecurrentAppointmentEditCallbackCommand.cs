/*
 * Applies the choice made in the recurrent-appointment edit form. Action comes from the rbAction
 * radio list, and a WebEditRecurrentAppointmentCommand built with it does the work.
 * CanContinueExecute and ExecuteCore each build their own instance, so both see the Action parsed
 * before them.
 */
using System;
using DevExpress.Web;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using DevExpress.Web.ASPxScheduler;
using System.Web.UI;
using DevExpress.Utils.Commands;
using DevExpress.Utils.CommandInterceptor;
using DevExpress.Web.ASPxScheduler.Commands;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class RecurrentAppointmentEditCallbackCommand : SchedulerFormCallbackCommand {
		RecurrentAppointmentAction action;
		public RecurrentAppointmentEditCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.RecurrentAppointmentEditFormVisibility; } }
		public override string Id { get { return "RECURAPTEDIT"; } }
		protected internal RecurrentAppointmentAction Action { get { return action; } set { action = value; } }
		protected override string FormId { get { return "RecurrentAppointmentEditForm"; } }
		protected internal override void ParseParameters(string parameters) {
			RecurrentAppointmentEditFormTemplateContainer container = (RecurrentAppointmentEditFormTemplateContainer)Control.GetCurrentFormTemplateContainer();
			ASPxRadioButtonList rbAction = (ASPxRadioButtonList)container.FindControl(FormCallbackCommandHelper.GetDefaultInputPath("rbAction", Control.ProtectedIdSeparator));
			// Without the radio list, Action keeps its previous or default value.
			if (rbAction != null)
				Action = (RecurrentAppointmentAction)rbAction.Value;
		}
		protected internal override void ExecuteCore() {
			WebEditRecurrentAppointmentCommand cmd = CreateEditCommand();
			cmd.Execute();
			// CanCloseForm ends true only if the active form is still the recurrent edit form
			// after the command runs. If the command switched to another form type, it ends false.
			CanCloseForm = Control.ActiveFormType == SchedulerFormType.RecurrentAppointmentEdit;
		}
		protected internal override bool CanContinueExecute() {
			WebEditRecurrentAppointmentCommand cmd = CreateEditCommand();
			return cmd.CanExecute();
		}
		protected virtual WebEditRecurrentAppointmentCommand CreateEditCommand() {
			return new WebEditRecurrentAppointmentCommand(Control, Action);
		}
	}
}
