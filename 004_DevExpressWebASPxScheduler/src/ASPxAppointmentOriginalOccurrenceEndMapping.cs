/*
 * Maps OriginalOccurrenceEnd for the web scheduler. The constructor passes the date-time saving
 * mode to the base. GetDateTimeValue converts the end using the appointment's own time-zone engine
 * and the zone id computed for that appointment.
 */
namespace DevExpress.Web.ASPxScheduler {
	using System;
	using DevExpress.XtraScheduler;
	using DevExpress.XtraScheduler.Native;
	public class ASPxAppointmentOriginalOccurrenceEndMapping : AppointmentOriginalOccurrenceEndMapping {
		public ASPxAppointmentOriginalOccurrenceEndMapping(DateTimeSavingMode dateTimeSavingMode) : base(dateTimeSavingMode) { }
		protected override object GetDateTimeValue(Appointment apt) {
			DateTime end = apt.OriginalOccurrenceEnd;
			// The value passes through the converter and the appointment's time zone.
			return GetValueViaConverter<DateTime, DateTime>(end, apt, (value) => GetDateValue(value, ((IInternalAppointment)apt).TimeZoneEngine, CalculateTimeZoneId(apt)));
		}
	}
}
