/*
 * Turns scheduler storage objects (resources, appointments with their recurrence data, and
 * reminders) into hashtables and lazy sequences for the client. SerializeAppointments drops null
 * appointments and serializes the same sequence three ways: as appointments, as distinct
 * recurrence patterns, and as recurrence infos deduplicated by Id.
 */
using System.Collections;
using System.Collections.Generic;
using DevExpress.XtraScheduler;
using DevExpress.Web.ASPxScheduler.Services.Internal;
using System.Web.UI;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler.Native;
namespace DevExpress.Web.ASPxScheduler.Internal {
	using System.Linq;
	public static class StorageObjectsSerializer {
		public static object SerializeResources(IEnumerable<Resource> resources) {
			return resources.Select(res => SerializeResource(res));
		}
		public static Hashtable SerializeAppointments(IEnumerable<Appointment> appointments, ASPxSchedulerDataWebControlBase dataControl) {
			// Where is deferred, so the null filter is re-applied each time one of the three
			// results below is enumerated, and those results stay unevaluated inside the hashtable
			// until they are read.
			appointments = appointments.Where(a => a != null);
			IEnumerable<Appointment> patterns = DistinctRecurrencePatternsProvider.GetFromAppointments(appointments);
			IEnumerable<IRecurrenceInfo> infos = GetRecurrenceInfos(appointments);
			return new Hashtable() {
				{ "apts", SerializeAppointmentsCore(appointments, dataControl) },
				{ "patterns", SerializeAppointmentsCore(patterns, dataControl) },
				{ "recurrenceInfos", SerializeRecurrenceInfos(infos) }
			};
		}
		/// <summary>
		/// Keeps the first recurrence info seen for each Id; for example, three appointments
		/// sharing info A and one with info B yield A and then B.
		/// </summary>
		static IEnumerable<IRecurrenceInfo> GetRecurrenceInfos(IEnumerable<Appointment> appointments) {
			return appointments.Where(a => a.RecurrenceInfo != null)
				.Select(a => a.RecurrenceInfo)
				.GroupBy(i => i.Id)
				.Select(g => g.First());
		}
		static IEnumerable SerializeAppointmentsCore(IEnumerable<Appointment> appointments, ASPxSchedulerDataWebControlBase dataControl) {
			return appointments.Select(a => SerializeBaseAppointment(dataControl, a));
		}
		public static IEnumerable SerializeBaseAppointment(ASPxSchedulerDataWebControlBase dataControl, Appointment appointment) {
			return AppointmentJsonConvertor.GetAppointmentJson(appointment, dataControl);
		}
		public static object SerializeRecurrenceInfos(IEnumerable<IRecurrenceInfo> infos) {
			RecurrenceInfoRenderResultProvider renderResultProvider = new RecurrenceInfoRenderResultProvider();
			return infos.Select(i => renderResultProvider.GetRenderResult(i));
		}
		public static IEnumerable SerializeReminders(IEnumerable<Reminder> reminders) {
			return reminders.Select(r => SerializeReminder(r));
		}
		/// <summary>
		/// The short keys name the client's reminder fields; tbs converts TimeBeforeStart to
		/// milliseconds, so a 15-minute lead becomes 900000.
		/// </summary>
		static IEnumerable SerializeReminder(Reminder reminder) {
			return new Hashtable() {
				{ "id", new ReminderClientId(reminder).ToString() },
				{ "aptId", AppointmentSearchHelper.GetAppointmentClientId(reminder.Appointment) },
				{ "tbs", reminder.TimeBeforeStart.TotalMilliseconds },
				{ "at", reminder.AlertTime },
				{ "cf", SerializeCustomFields(reminder.CustomFields) },
			};
		}
		public static IEnumerable SerializeResource(Resource resource) {
			return new Hashtable() {
				{ "id", SchedulerIdHelper.GenerateResourceId(resource) },
				{ "cap", resource.Caption },
				{ "col", HtmlConvertor.ToHtml(resource.GetColor())}
			};
		}
		/// <summary>
		/// ToDictionary throws ArgumentException if two custom fields share the same Name.
		/// </summary>
		static IEnumerable SerializeCustomFields(CustomFieldCollection customFields) {
			return customFields.Fields.ToDictionary(f => f.Name, f => (object)f.Value);
		}
	}
}
