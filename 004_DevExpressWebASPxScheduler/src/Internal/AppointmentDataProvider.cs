/*
 * Adapts an ASPxSchedulerStorage to IWebSchedulerDataProvider by forwarding appointment data
 * access and the row inserting, inserted, updating, updated, deleting and deleted events to the
 * storage. Every member first checks for a null storage and then does nothing. In that case no
 * events are raised, GetData and GetLastInsertedId return null, CommitAppointmentIdToDataSource is
 * false and GetActualMappings returns a new empty MappingCollection.
 */
using System.Web.UI;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class AppointmentDataProvider : IWebSchedulerDataProvider {
		ASPxSchedulerStorage storage;
		public AppointmentDataProvider(ASPxSchedulerStorage storage) {
			this.storage = storage;
		}
		public ASPxSchedulerStorage Storage { get { return storage; } }
		public bool NeedToRebindAfterInsert { get; set; }
		public bool CommitAppointmentIdToDataSource {
			get {
				if (Storage == null)
					return false;
				return Storage.Appointments.CommitIdToDataSource;
			}
		}
		public object GetLastInsertedId() {
			if (Storage == null)
				return null;
			return Storage.GetLastInsertedId();
		}
		/// <summary>
		/// A fresh empty collection instead of null lets callers enumerate the result without a
		/// null check.
		/// </summary>
		public MappingCollection GetActualMappings() {
			if (Storage == null)
				return new MappingCollection();
			return Storage.Appointments.ActualMappings;
		}
		public void RaiseRowInserting(ASPxSchedulerDataInsertingEventArgs e) {
			if (Storage == null)
				return;
			Storage.RaiseAppointmentRowInserting(e);
		}
		public void RaiseRowInserted(ASPxSchedulerDataInsertedEventArgs e) {
			if (Storage == null)
				return;
			Storage.RaiseAppointmentRowInserted(e);
		}
		public void RaiseRowUpdating(ASPxSchedulerDataUpdatingEventArgs e) {
			if (Storage == null)
				return;
			Storage.RaiseAppointmentRowUpdating(e);
		}
		public void RaiseRowUpdated(ASPxSchedulerDataUpdatedEventArgs e) {
			if (Storage == null)
				return;
			Storage.RaiseAppointmentRowUpdated(e);
		}
		public void RaiseRowDeleting(ASPxSchedulerDataDeletingEventArgs e) {
			if (Storage == null)
				return;
			Storage.RaiseAppointmentRowDeleting(e);
		}
		public void RaiseRowDeleted(ASPxSchedulerDataDeletedEventArgs e) {
			if (Storage == null)
				return;
			Storage.RaiseAppointmentRowDeleted(e);
		}
		public DataSourceView GetData() {
			if (Storage == null)
				return null;
			return Storage.GetAppointmentData();
		}
	}
}
