/*
 * Event data for an appointment operation: Allow starts true so a handler can forbid the
 * operation, and Recurring reflects the appointment.
 */
namespace DevExpress.Xpf.Scheduling {
	public class AppointmentItemOperationEventArgs : AppointmentItemEventArgs {
		public AppointmentItemOperationEventArgs(AppointmentItem apt)
			: base(apt) {
		}
		protected AppointmentItemOperationEventArgs() {
		}
		bool allow = true;
		public bool Allow { get { return allow; } set { allow = value; } }
		public virtual bool Recurring { get { return Appointment.IsRecurring; } }
	}
}
