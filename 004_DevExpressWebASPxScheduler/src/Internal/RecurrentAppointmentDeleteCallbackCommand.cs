/*
 * Applies the choice made in the recurrent-appointment delete form. ParseParameters reads the
 * rbAction radio list of the current form template into Action. ExecuteCore deletes either the
 * edited occurrence or the pattern of its series. FinalizeExecute then deletes the scheduler's
 * selected appointments through WebDeleteAppointmentsCommand when the helper permits it.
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
	public class RecurrentAppointmentDeleteCallbackCommand : SchedulerFormCallbackCommand {
		RecurrentAppointmentAction action;
		public RecurrentAppointmentDeleteCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		protected internal override bool CanCloseForm { get { return true; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.RecurrentAppointmentDeleteFormVisibility; } }
		public override string Id { get { return "RECURAPTDELETE"; } }
		protected internal RecurrentAppointmentAction Action { get { return action; } set { action = value; } }
		protected override string FormId { get { return "RecurrentAppointmentDeleteForm"; } }
		protected internal override void ParseParameters(string parameters) {
			RecurrentAppointmentDeleteFormTemplateContainer container = (RecurrentAppointmentDeleteFormTemplateContainer)Control.GetCurrentFormTemplateContainer();
			// If the radio list is not found, Action keeps its earlier value, which for a new
			// command is the enum default.
			ASPxRadioButtonList rbAction = (ASPxRadioButtonList)container.FindControl(FormCallbackCommandHelper.GetDefaultInputPath("rbAction", Control.ProtectedIdSeparator));
			if (rbAction != null)
				Action = (RecurrentAppointmentAction)rbAction.Value;
		}
		/// <summary>
		/// An unknown Action, or no edited appointment, changes nothing. Series also does nothing
		/// when the appointment has no recurrence pattern.
		/// </summary>
		protected internal override void ExecuteCore() {
			Appointment apt = Control.GetEditedAppointment();
			if (apt != null)
				switch (Action) {
					default:
						return;
					case RecurrentAppointmentAction.Occurrence:
						apt.Delete();
						break;
					case RecurrentAppointmentAction.Series:
						Appointment instance = apt.RecurrencePattern;
						if (instance != null)
							instance.Delete();
						break;
				}
		}
		/// <summary>
		/// The base finalization runs first. Deleting the selected appointments is then skipped
		/// when the helper does not allow it or when nothing is selected.
		/// </summary>
		protected internal override void FinalizeExecute() {
			base.FinalizeExecute();
			if (!CanContinueExecute(Control.SelectedAppointments))
				return;
			DeleteSelectedAppointments();
		}
		protected virtual void DeleteSelectedAppointments() {
			if (Control.SelectedAppointments.Count == 0)
				return;
			WebDeleteAppointmentsCommand cmd = new WebDeleteAppointmentsCommand(Control);
			cmd.Execute();
		}
		/// <summary>
		/// Mirrors ExecuteCore: no edited appointment or an unknown Action gives false, and Series
		/// also needs a recurrence pattern before the helper's delete check.
		/// </summary>
		protected internal override bool CanContinueExecute() {
			Appointment apt = Control.GetEditedAppointment();
			if (apt == null)
				return false;
			AppointmentOperationHelper helper = new AppointmentOperationHelper(Control.InnerControl);
			switch (Action) {
				case RecurrentAppointmentAction.Occurrence:
					return helper.CanDeleteAppointment(apt);
				case RecurrentAppointmentAction.Series:
					Appointment instance = apt.RecurrencePattern;
					if (instance == null)
						return false;
					return helper.CanDeleteAppointment(apt);
				default:
					return false;
			}
		}
		bool CanContinueExecute(AppointmentBaseCollection appointments) {
			AppointmentOperationHelper helper = new AppointmentOperationHelper(Control.InnerControl);
			return helper.CanDeleteAppointments(appointments);
		}
	}
}
