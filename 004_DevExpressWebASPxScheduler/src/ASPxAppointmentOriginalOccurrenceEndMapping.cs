namespace DevExpress.Web.ASPxScheduler {
	using System;
	using DevExpress.XtraScheduler;
	using DevExpress.XtraScheduler.Native;
	public class ASPxAppointmentOriginalOccurrenceEndMapping : AppointmentOriginalOccurrenceEndMapping {
		public ASPxAppointmentOriginalOccurrenceEndMapping(DateTimeSavingMode dateTimeSavingMode) : base(dateTimeSavingMode) { }
		protected override object GetDateTimeValue(Appointment apt) {
			DateTime end = apt.OriginalOccurrenceEnd;
			// For a series with no end date, the time of day is dropped. For example, 14:30 on
			// some day becomes 00:00 of that day.
			if (apt.RecurrenceInfo.Range == RecurrenceRange.NoEndDate)
				end = end.Date;
			// The date-only value still passes through the converter and the appointment's time
			// zone.
			return GetValueViaConverter<DateTime, DateTime>(end, apt, (value) => GetDateValue(value, ((IInternalAppointment)apt).TimeZoneEngine, CalculateTimeZoneId(apt)));
		}
	}
}
