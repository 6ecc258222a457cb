/*
 * Event argument types for the scheduler's form events. A shared base holds the template container
 * that renders the form, a Cancel flag and a FormTemplateUrl that starts as an empty string. The
 * appointment arguments add the appointment and the form action, both fixed at construction. The
 * go-to-date and recurrent-delete arguments add only a typed view of the container. Each derived
 * class hides Container with a property of its own container type that casts the stored base
 * value, so the cast holds while the value comes through the constructor or the typed setter. The
 * callback command arguments stand apart, pairing a fixed command identifier with a replaceable
 * command object.
 */
using System;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using DevExpress.Web.ASPxScheduler.Internal;

namespace DevExpress.Web.ASPxScheduler {
	#region SchedulerFormEventArgs (abstract class)
	public abstract class SchedulerFormEventArgs : EventArgs {
		SchedulerFormTemplateContainer container;
		bool cancel;
		string formTemplateUrl = String.Empty;
		protected SchedulerFormEventArgs(SchedulerFormTemplateContainer container) {
			// A null container goes to Exceptions.ThrowArgumentNullException with the parameter
			// name before anything is stored.
			if (container == null)
				Exceptions.ThrowArgumentNullException("container");
			this.container = container;
		}
		public bool Cancel { get { return cancel; } set { cancel = value; } }
		public string FormTemplateUrl { get { return formTemplateUrl; } set { formTemplateUrl = value; } }
		public SchedulerFormTemplateContainer Container { get { return container; } set { container = value; } }
	}
	#endregion
	#region AppointmentFormBaseEventArgs (abstract class)
	public abstract class AppointmentFormBaseEventArgs : SchedulerFormEventArgs {
		readonly Appointment appointment;
		readonly SchedulerFormAction action;
		protected AppointmentFormBaseEventArgs(SchedulerFormTemplateContainer container, Appointment appointment, SchedulerFormAction action)
			: base(container) {
			// The appointment is checked the same way, but the action is stored as given with no
			// check.
			if (appointment == null)
				Exceptions.ThrowArgumentNullException("appointment");
			this.appointment = appointment;
			this.action = action;
		}
		public Appointment Appointment { get { return appointment; } }
		public SchedulerFormAction Action { get { return action; } }
	}
	#endregion
	#region AppointmentFormEventArgs
	public class AppointmentFormEventArgs : AppointmentFormBaseEventArgs {
		public AppointmentFormEventArgs(AppointmentFormTemplateContainer container, Appointment appointment, SchedulerFormAction action)
			: base(container, appointment, action) {
		}
		/// <summary>
		/// Reads cast the stored container to AppointmentFormTemplateContainer, so a container of
		/// another type set through the base property makes this getter throw InvalidCastException.
		/// </summary>
		public new AppointmentFormTemplateContainer Container { get { return (AppointmentFormTemplateContainer)base.Container; } set { base.Container = value; } }
	}
	#endregion
	#region AppointmentInplaceEditorEventArgs
	public class AppointmentInplaceEditorEventArgs : AppointmentFormBaseEventArgs {
		public AppointmentInplaceEditorEventArgs(AppointmentInplaceEditorTemplateContainer container, Appointment appointment, SchedulerFormAction action)
			: base(container, appointment, action) {
		}
		public new AppointmentInplaceEditorTemplateContainer Container { get { return (AppointmentInplaceEditorTemplateContainer)base.Container; } set { base.Container = value; } }
	}
	#endregion
	#region SchedulerCallbackCommandEventArgs
	public class SchedulerCallbackCommandEventArgs {
		string commandId;
		SchedulerCallbackCommand command;
		/// <summary>
		/// Neither argument is checked; afterwards a handler can replace Command but not CommandId.
		/// </summary>
		public SchedulerCallbackCommandEventArgs(string commandId, SchedulerCallbackCommand command) {
			this.commandId = commandId;
			this.command = command;
		}
		public SchedulerCallbackCommand Command { get { return command; } set { command = value; } }
		public string CommandId { get { return commandId; } }
	}
	#endregion
	#region GotoDateFormEventArgs
	public class GotoDateFormEventArgs : SchedulerFormEventArgs {
		public GotoDateFormEventArgs(GotoDateFormTemplateContainer container)
			: base(container) {
		}
		public new GotoDateFormTemplateContainer Container { get { return (GotoDateFormTemplateContainer)base.Container; } set { base.Container = value; } }
	}
	#endregion
	#region RecurrentAppointmentDeleteFormEventArgs
	public class RecurrentAppointmentDeleteFormEventArgs : SchedulerFormEventArgs {
		public RecurrentAppointmentDeleteFormEventArgs(RecurrentAppointmentDeleteFormTemplateContainer container)
			: base(container) {
		}
		public new RecurrentAppointmentDeleteFormTemplateContainer Container { get { return (RecurrentAppointmentDeleteFormTemplateContainer)base.Container; } set { base.Container = value; } }
	}
	#endregion
}
