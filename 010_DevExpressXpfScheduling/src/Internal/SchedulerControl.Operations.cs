/*
 * A flag test for update actions, plus two appointment filters: one matches appointments whose
 * resource ids intersect a resource set, and the other accepts every appointment.
 */
using System.Collections.Generic;
using System.Windows;
using DevExpress.Xpf.Core;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Internal;
using DevExpress.Mvvm;
using DevExpress.Xpf.LayoutControl;
using DevExpress.Xpf.Scheduling.Drawing;
using DevExpress.Xpf.Scheduling.Internal;
namespace DevExpress.Xpf.Scheduling.Internal {
	public static class SchedulerUpdateActionsHelper {
		public static bool Contains(this UpdateActions action, UpdateActions checkedItem) {
			// Same all-flags test as for change actions: every flag in checkedItem must be set.
			return (action & checkedItem) == checkedItem;
		}
	}
	class AppointmentResourcesMatchFilter : IAppointmentFilter {
		public IEnumerable<ResourceItem> Resources { get; set; }
		public bool ResourceSharing { get; set; }
		public bool Calculate(AppointmentItem apt) {
			System.Collections.IEnumerable appointmentResourceIds; 
			// With resource sharing, all of the appointment's resource ids count; otherwise only
			// its single ResourceId counts, wrapped as a one-item collection.
			if(ResourceSharing)
				appointmentResourceIds = apt.ResourceIds;
			else
				appointmentResourceIds = new object[] { apt.ResourceId };
			return ResourceItemCollection.InternalAreResourceIdsCollectionsIntersect(appointmentResourceIds, Resources);
		}
	}
	class EmptyAppointmentFilter : IAppointmentFilter {
		public bool Calculate(AppointmentItem appointment) {
			return true;
		}
	}
}
