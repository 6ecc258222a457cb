/*
 * Adapts the base appointment modification controller to work from an ASPxSchedulerStorageControl.
 * The constructor initializes the base with the control's storage and the given appointment, and
 * the overrides supply the control's time zone helper, always-on resource sharing and the system's
 * first day of week. StorageControl is assigned before Initialize because the overridden
 * properties read it.
 */
using System;

namespace DevExpress.Web.ASPxScheduler.Internal {
	#region StorageAppointmentModificationController
	public class StorageAppointmentModificationController : DevExpress.XtraScheduler.Native.AppointmentModificationControllerBase {
		public StorageAppointmentModificationController(ASPxSchedulerStorageControl storageControl, DevExpress.XtraScheduler.Appointment appointment) {
			StorageControl = storageControl;
			base.Initialize(StorageControl.Storage, appointment);
		}
		ASPxSchedulerStorageControl StorageControl { get; set; }
		protected override DevExpress.XtraScheduler.TimeZoneHelper SchedulerTimeZoneHelper { get { return StorageControl.TimeZoneHelper; } }
		protected override bool IsAppointmentTimeZoneAvailable {
			get {
				if (SchedulerStorage.Appointments == null || SchedulerStorage.Appointments.Mappings == null)
					return false;
				// Time zones count as available when the mappings name a time zone field or the
				// storage is unbound, and only if time zones are enabled. Null appointments or
				// mappings give false.
				bool result = !String.IsNullOrEmpty(SchedulerStorage.Appointments.Mappings.TimeZoneId) || SchedulerStorage.UnboundMode;
				return result && SchedulerStorage.EnableTimeZones;
			}
		}
		protected override bool ResourceSharingEnabled { get { return true; } }
		protected override DayOfWeek FirstDayOfWeek { get { return XtraScheduler.Native.DateTimeHelper.ConvertFirstDayOfWeek(XtraScheduler.FirstDayOfWeek.System); } }
		/// <summary>
		/// A new appointment is left alone here; only an existing one is deleted.
		/// </summary>
		public override void DeleteAppointment() {
			if (!IsNewAppointment)
				SourceAppointment.Delete();
		}
	}
	#endregion
}
