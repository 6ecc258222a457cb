/*
 * Callback command "LOADAPTDATES" that returns the appointment dates in a requested interval,
 * limited to appointments that match the visible resources.
 */
using DevExpress.XtraScheduler;
using System.Linq;
namespace DevExpress.Web.ASPxScheduler.Internal {
	public class StorageFetchAppointmentDates : SchedulerStorageCommandBase {
		public StorageFetchAppointmentDates(ASPxSchedulerStorageControl storageControl) : base(storageControl) {
		}
		public override string Id { get { return "LOADAPTDATES"; } }
		/// <summary>
		/// Set only by ParseParameters, which must run before ExecuteCore.
		/// </summary>
		TimeInterval FetchDatesInterval { get; set; }
		protected override void ExecuteCore() {
			DevExpress.XtraScheduler.Native.AppointmentResourcesMatchFilter filter = AppointmentResourcesMatchFilterBuilder.CreateFilter(StorageControl, Storage.GetVisibleResources(true));
			// ToList evaluates the query now, so the result holds dates and not a deferred query.
			this.CommandResult = Storage.GetAppointmentDatesCore(FetchDatesInterval, this, filter).ToList();
		}
		protected override void ParseParameters(string parameters) {
			FetchDatesInterval = SchedulerWebUtils.ToTimeInterval(parameters);
		}
	}
}
