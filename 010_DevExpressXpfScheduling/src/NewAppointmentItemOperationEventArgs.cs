/*
 * Event data for a new appointment operation, where Recurring comes from a flag set by the
 * constructor or SetRecurring, not from an appointment.
 */
namespace DevExpress.Xpf.Scheduling {
	public class NewAppointmentItemOperationEventArgs : AppointmentItemOperationEventArgs {
		bool recurring;
		public NewAppointmentItemOperationEventArgs() {
		}
		public NewAppointmentItemOperationEventArgs(bool recurring) {
			this.recurring = recurring;
		}
		public override bool Recurring {
			get {
				return recurring;
			}
		}
		public void SetRecurring(bool recurring) {
			this.recurring = recurring;
		}
	}
}
