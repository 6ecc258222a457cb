/*
 * Holds the web-side appointment plumbing. A helper reads and writes appointment ids through
 * interface casts. A reminder engine keeps Enabled in its own field. A data manager runs on a
 * WebSchedulerDataController; after committing a new appointment, it reloads the Id mapping's
 * value when that mapping is not committed to the data source.
 */
namespace DevExpress.Web.ASPxScheduler.Internal {
	using DevExpress.XtraScheduler;
	using DevExpress.XtraScheduler.Data;
	using DevExpress.XtraScheduler.Native;
	using DevExpress.XtraScheduler.Services;
	using DevExpress.Services;
	#region AppointmentIdHelper
	public static class AppointmentIdHelper {
		public static object GetAppointmentId(Appointment apt) {
			// A null appointment throws. An appointment that does not implement the cast interface
			// throws InvalidCastException.
			if (apt == null)
				Exceptions.ThrowArgumentNullException("apt");
			return ((IPersistentObject)apt).Id;
		}
		public static void SetAppointmentId(Appointment apt, object id) {
			if (apt == null)
				Exceptions.ThrowArgumentNullException("apt");
			((IIdProvider)apt).SetId(id);
		}
	}
	#endregion
	public class ASPxReminderEngine : ReminderEngine {
		/// <summary>
		/// Starts false. The Enabled override reads and writes only this field, without calling the
		/// base.
		/// </summary>
		bool enabled;
		public ASPxReminderEngine()
			: base() {
		}
		public ASPxReminderEngine(TimeZoneEngine tze)
			: base(tze) {
		}
		public override bool Enabled { get { return this.enabled; } set { this.enabled = value; } }
	}
	public class ASPxAppointmentDataManager : DevExpress.XtraScheduler.Data.AppointmentDataManager {
		public ASPxAppointmentDataManager(IWebSchedulerDataProvider dataProvider) {
			PlatformDataController.Initialize(dataProvider);
		}
		/// <summary>
		/// The cast succeeds only if DataController is the WebSchedulerDataController from
		/// CreateDataController; any other controller type makes it throw.
		/// </summary>
		WebSchedulerDataController PlatformDataController { get { return ((WebSchedulerDataController)DataController); } }
		public override void CommitNewObject(Appointment obj, MappingCollection mappings) {
			// The base commit runs first, so the id is read back only after the new row exists.
			base.CommitNewObject(obj, mappings);
			ObtainAppointmentId(obj, mappings);
		}
		protected internal virtual void ObtainAppointmentId(Appointment apt, MappingCollection mappings) {
			MappingBase idMapping = mappings["Id"];
			if (idMapping == null)
				return;
			// When the Id mapping is not committed to the data source, its value is loaded into
			// the appointment, passing null as the second argument. If there is no "Id" mapping,
			// nothing happens.
			if (!idMapping.CommitToDataSource)
				LoadObjectProperty(apt, null, idMapping);
		}
		protected override SchedulerDataController CreateDataController() {
			return new WebSchedulerDataController();
		}
	}
}
