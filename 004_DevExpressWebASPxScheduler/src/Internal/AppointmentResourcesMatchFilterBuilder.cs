/*
 * Builds an AppointmentResourcesMatchFilter for the given resources, filling in the storage
 * control's time zone helper and the storage's external appointment filter predicate and resource
 * sharing setting.
 */
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.ASPxScheduler.Internal{ 
	static class AppointmentResourcesMatchFilterBuilder {
		public static AppointmentResourcesMatchFilter CreateFilter(ASPxSchedulerStorageControl storageControl, DevExpress.XtraScheduler.ResourceBaseCollection resources) {
			return new AppointmentResourcesMatchFilter() {
				TimeZoneHelper = storageControl.TimeZoneHelper,
				Resources = resources,
				AppointmentExternalFilter = storageControl.Storage.CreateAppointmentExternalFilterPredicate(),
				ResourceSharing = storageControl.Storage.ResourceSharing
            };
		}
	}
}
