/*
 * Callback command that serializes date navigator customization data to JSON from the storage
 * control's work days and the appointments in a requested interval. The appointments are first
 * limited to those whose resources match the visible resources.
 */
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class StorageFetchDateNavigatorCustomizationData : SchedulerStorageCommandBase {
		public StorageFetchDateNavigatorCustomizationData(ASPxSchedulerStorageControl storageControl)
			: base(storageControl) {
		}
		public override string Id { get { return "FETCH_DATE_NAVIGATOR_DATA"; } }
		protected TimeInterval FetchInterval { get; set; }
		protected override void ExecuteCore() {
			DateNavigatorCustomizationDataSerializer dataGenerator = new DateNavigatorCustomizationDataSerializer(StorageControl);
			CommandResult = dataGenerator.ToJson(GetAppointments(), StorageControl.WorkDays);
		}
		/// <summary>
		/// The Where is lazy, so filtering happens while the serializer enumerates. A subclass can
		/// override this to supply other appointments.
		/// </summary>
		protected virtual IEnumerable<Appointment> GetAppointments() {
			AppointmentResourcesMatchFilter filter = AppointmentResourcesMatchFilterBuilder.CreateFilter(StorageControl, Storage.GetVisibleResources(true));
			return Storage.GetAppointments(FetchInterval, false).Where(apt => filter.MatchAppointmentResourceIds(apt));
		}
		protected override void ParseParameters(string parameters) {
			FetchInterval = SchedulerWebUtils.ToTimeInterval(parameters);
		}
	}
}
