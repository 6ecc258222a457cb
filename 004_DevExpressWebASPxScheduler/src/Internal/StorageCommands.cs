/*
 * Implements the storage control's callback commands: processing, dismissing and snoozing
 * reminders, inserting, updating and deleting appointments, and fetching appointments. Each
 * command is built with the storage control. Execute always runs ParseParameters before
 * ExecuteCore, so subclasses fill fields while parsing and use them while executing. Commands that
 * return data put it in CommandResult, either as serialized appointments or as a hashtable of
 * reminders and appointments. Reminder action commands collect reminders while parsing, then
 * remove each one from the reminder state before dismissing or snoozing it.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Internal {
	#region SchedulerStorageCommandBase
	/// <summary>
	/// Id names the command. CommandResult stays null unless a subclass sets it.
	/// </summary>
	public abstract class SchedulerStorageCommandBase : ISchedulerCallbackCommand {
		public abstract string Id { get; }
		protected abstract void ParseParameters(string parameters);
		protected abstract void ExecuteCore();
		protected ASPxSchedulerStorageControl StorageControl { get; private set; } 
		protected ASPxSchedulerStorage Storage { get { return StorageControl.Storage; } }
		protected DevExpress.XtraScheduler.TimeZoneHelper TimeZoneHelper { get { return StorageControl.TimeZoneHelper; } }
		public object CommandResult { get; protected set; }
		public SchedulerStorageCommandBase(ASPxSchedulerStorageControl storageControl) {
			StorageControl = storageControl;
		}
		public virtual void Execute(string commandParameters) {
			ParseParameters(commandParameters);
			ExecuteCore();
		}
		/// <summary>
		/// Allows execution unless a subclass overrides it.
		/// </summary>
		protected internal virtual bool CanExecute() {
			return true;
		}
	}
	#endregion
	#region StorageReminderCommandBase
	public abstract class StorageReminderCommandBase : SchedulerStorageCommandBase {
		public StorageReminderCommandBase(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		protected ReminderState ReminderState { get{return StorageControl.ReminderState;}}
	}
	#endregion
	#region StorageProcessRemindersCommand
	public class StorageProcessRemindersCommand : StorageReminderCommandBase {
		public override string Id { get { return "PROCESSREMINDER"; } }
		public StorageProcessRemindersCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		protected override void ExecuteCore() {
			// Expired reminders are loaded into the reminder state before GetExpiredReminders
			// reads them back.
			ReminderState.LoadExpiredReminders();
			CommandResult = GetExpiredReminders();
		}
		protected Hashtable GetExpiredReminders() {
			ReminderCollection reminders = ReminderState.GetExpiredReminders();
			// Several reminders can share one appointment, so appointments are grouped by the
			// string form of their Id and only the first of each group is kept. For example, three
			// reminders on two appointments serialize two appointments.
			IEnumerable<Appointment> appointments = reminders.Select(r => r.Appointment).GroupBy(a => a.Id.ToString()).Select(g => g.First());
			return new Hashtable {
				{"reminders", StorageObjectsSerializer.SerializeReminders(reminders)},
				{"appointments", StorageObjectsSerializer.SerializeAppointments(appointments, StorageControl)}
			};
		}
		/// <summary>
		/// This command takes no parameters.
		/// </summary>
		protected override void ParseParameters(string parameters) {
		}
	}
	#endregion
	#region StorageReminderActionCommandBase
	/// <summary>
	/// Reminders starts empty, is filled by ParseParameters and is processed one by one in
	/// ExecuteCore.
	/// </summary>
	public abstract class StorageReminderActionCommandBase : StorageReminderCommandBase {
		protected XtraScheduler.ReminderCollection Reminders { get; private set; }
		protected abstract void ProcessReminderCore(XtraScheduler.Reminder reminder);
		public StorageReminderActionCommandBase(ASPxSchedulerStorageControl storageControl) : base(storageControl) { 
			Reminders = new XtraScheduler.ReminderCollection();
		}
		protected override void ExecuteCore() {
			Reminders.ForEach(ProcessReminder);
		}
		protected void ProcessReminder(XtraScheduler.Reminder reminder) {
			// The reminder is removed from the reminder state before the subclass dismisses or
			// snoozes it.
			ReminderState.RemoveReminder(reminder);
			ProcessReminderCore(reminder);
		}
		protected void ParseReminderFromParameters(string parameters) {
			// The whole parameter is treated as one reminder's client id.
			Reminders.Add(ReminderState.FindByClientId(parameters));
		}
	}
	#endregion
	#region StorageDismissReminderCommand
	public class StorageDismissReminderCommand : StorageReminderActionCommandBase {
		public override string Id { get { return "DISMISS"; } }
		public StorageDismissReminderCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		protected override void ParseParameters(string parameters) {
			// Parameters are a comma-separated list of reminder client ids; "a,b" dismisses two
			// reminders.
			parameters.Split(',').ToList().ForEach(ParseReminderFromParameters);
		}
		protected override void ProcessReminderCore(DevExpress.XtraScheduler.Reminder reminder) {
			reminder.Dismiss();
		}
	}
	#endregion
	#region StorageDismissAllRemindersCommand
	public class StorageDismissAllRemindersCommand : StorageDismissReminderCommand {
		public override string Id { get { return "DISMISSALL"; } }
		public StorageDismissAllRemindersCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		protected override void ParseParameters(string parameters) {
			// The parameters are ignored and every expired reminder in the reminder state is
			// dismissed.
			Reminders.AddRange(ReminderState.GetExpiredReminders());
		}
	}
	#endregion
	#region StorageSnoozeReminderCommand
	public class StorageSnoozeReminderCommand : StorageReminderActionCommandBase {
		public StorageSnoozeReminderCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		public override string Id { get { return "SNOOZE"; } }
		protected TimeSpan SnoozeSpan { get; set; }
		protected internal DateTime Now { get; private set; }
		/// <summary>
		/// Now is taken once per call, so every reminder snoozed by this call uses the same moment.
		/// </summary>
		public override void Execute(string commandParameters) {
			Now = DateTime.Now;
			base.Execute(commandParameters);
		}
		protected override void ParseParameters(string parameters) {
			// The parameters are split on ':'. The first part is a reminder client id, and the
			// second part is passed to ToTimeSpan as the snooze span.
			var parameterArray = parameters.Split(':');
			ParseReminderFromParameters(parameterArray[0]);
			SnoozeSpan = SchedulerWebUtils.ToTimeSpan(parameterArray[1]);
			Now = DateTime.Now;
		}
		protected override void ProcessReminderCore(DevExpress.XtraScheduler.Reminder reminder) {
			ReminderProcessor.Snooze(reminder, SnoozeSpan, Storage.TimeZoneEngine, Now);
		}
	}
	#endregion
	#region StorageSnoozeAllRemindersCommand
	public class StorageSnoozeAllRemindersCommand : StorageSnoozeReminderCommand {
		public override string Id { get { return "SNOOZEALL"; } }
		public StorageSnoozeAllRemindersCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		protected override void ParseParameters(string parameters) {
			// The whole parameter string is the snooze span, and the reminders are all expired
			// ones.
			Reminders.AddRange(ReminderState.GetExpiredReminders());
			SnoozeSpan = SchedulerWebUtils.ToTimeSpan(parameters);
		}
	}
	#endregion
	#region StorageChangeAppointmentCommandBase
	/// <summary>
	/// Deserializes client appointment properties from JSON, gets the target appointment from the
	/// subclass, and applies the properties through a modification controller.
	/// </summary>
	public abstract class StorageChangeAppointmentCommandBase : SchedulerStorageCommandBase {
		protected ClientAppointmentProperties AppointmentProperties { get; private set; }
		protected internal Appointment Appointment {get;set;} 
		protected abstract Appointment GetAppointment();
		public StorageChangeAppointmentCommandBase(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		protected override void ParseParameters(string parameters) {
			var serializer = new ClientAppointmentJSONDeserializer(TimeZoneHelper);
			IDictionary dictionary = Web.Internal.HtmlConvertor.FromJSON<IDictionary>(parameters);
			AppointmentProperties = serializer.DeserializeObject(dictionary);
		}
		protected override void ExecuteCore() {
			Appointment = GetAppointment();
			// If no appointment is found, for example an unknown client id on update,
			// AppointmentNotFoundException is thrown with the requested id.
			if (Appointment == null)
				throw new AppointmentNotFoundException(string.Format("Cannot find the appointment with ID: {0}", AppointmentProperties.Id));
			ApplyProperties();
		}
		protected void ApplyProperties() {
			// Properties are assigned through the modification controller, and ApplyChanges is
			// called only after every property is assigned.
			var controller = new StorageAppointmentModificationController(StorageControl, Appointment);
			var appointmentAssigner = new ClientAppointmentPropertiesAssigner(Storage, TimeZoneHelper, controller);
			appointmentAssigner.AssignProperties(AppointmentProperties, false);
			controller.ApplyChanges();
		}
	}
	#endregion
	#region StorageUpdateAppointmentCommand
	public class StorageUpdateAppointmentCommand : StorageChangeAppointmentCommandBase {
		public StorageUpdateAppointmentCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		public override string Id { get { return "UPDATEAPT"; } }
		protected override Appointment GetAppointment() {
			// Searches all appointments by the parsed client id, with no resource restriction.
			var finder = new AppointmentSearchHelper(null as  XtraScheduler.Resource, Storage.Appointments);
			return finder.FindAppointmentByClientId(AppointmentProperties.Id);
		}
	}
	#endregion
	#region StorageInsertAppointmentCommand
	public class StorageInsertAppointmentCommand : StorageChangeAppointmentCommandBase {
		public StorageInsertAppointmentCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		public override string Id { get { return "INSERTAPT"; } }
		protected override Appointment GetAppointment() {
			// Creates a fresh appointment of the requested type. AppointmentType must have a
			// value, or .Value throws InvalidOperationException.
			return Storage.CreateAppointment(AppointmentProperties.AppointmentType.Value);
		}
		protected override void ExecuteCore() {
			// The new appointment is added to the storage only after its properties have been
			// applied.
			base.ExecuteCore();
			Storage.Appointments.Add(Appointment);
		}
	}
	#endregion
	#region StorageDeleteAppointmentCommand
	public class StorageDeleteAppointmentCommand : SchedulerStorageCommandBase {
		protected internal Appointment Appointment { get; set; }
		public StorageDeleteAppointmentCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		public override string Id { get { return "DELETEAPT"; } }
		protected override void ExecuteCore() {
			// An unknown client id leaves Appointment null, so the command then does nothing.
			if (Appointment != null) 
				Appointment.Delete();
		}
		protected override void ParseParameters(string parameters) {
			var finder = new AppointmentSearchHelper(null as XtraScheduler.Resource, Storage.Appointments);
			Appointment = finder.FindAppointmentByClientId(parameters);
		}
	}
	#endregion
	#region StorageFetchAppointmentsCommandBase
	public abstract class StorageFetchAppointmentsCommandBase : SchedulerStorageCommandBase {
		protected virtual DevExpress.XtraScheduler.TimeInterval FetchInterval { get; set; }
		protected IEnumerable<Appointment> Appointments { get; set; }
		public StorageFetchAppointmentsCommandBase(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		protected override void ExecuteCore() {
			// Whatever the subclass returns is serialized into CommandResult.
			CommandResult = StorageObjectsSerializer.SerializeAppointments(GetAppointments(), StorageControl);
		}		
		protected abstract IEnumerable<Appointment> GetAppointments();
	}
	#endregion
	#region StorageFetchAllAppointmentsCommand
	public class StorageFetchAllAppointmentsCommand : StorageFetchAppointmentsCommandBase {
		public StorageFetchAllAppointmentsCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		public override string Id { get { return "FETCHAPTS"; } }
		protected virtual DevExpress.XtraScheduler.ResourceBaseCollection FetchResources { get; set; }
		protected override IEnumerable<Appointment> GetAppointments() {
			XtraScheduler.Native.AppointmentResourcesMatchFilter filter = AppointmentResourcesMatchFilterBuilder.CreateFilter(StorageControl, FetchResources);
			// Keeps only appointments in FetchInterval whose resource ids match the filter built
			// from the requested resources. ToList evaluates the query immediately.
			return Storage.GetAppointments(FetchInterval, false).Where(apt => filter.MatchAppointmentResourceIds(apt)).ToList();
		}
		protected override void ParseParameters(string parameters) {
			// Parameters have the form "interval|ids", with comma-separated resource ids after the
			// bar.
			List<string> parameterList = parameters.Split('|').ToList();
			FetchInterval = SchedulerWebUtils.ToTimeInterval(parameterList[0]);
			FetchResources = ParseResources(parameterList[1]);
		}
		protected XtraScheduler.ResourceBaseCollection ParseResources(string resourcesIds) {
			var resources = new XtraScheduler.ResourceBaseCollection();
			var resourceFinder = new ResourceSearchHelper(Storage.Resources);
			// Ids that match no resource are skipped, so an unknown or empty id list gives an
			// empty collection.
			foreach (string resourceId in resourcesIds.Split(',')) {
				var resource = resourceFinder.GetResourceByIdString(resourceId);
				if (resource != null)
					resources.Add(resource);
			}
			return resources;
		}
	}
	#endregion
	#region StorageGetAppointmentByIdCommand
	public class StorageGetAppointmentByIdCommand : StorageFetchAppointmentsCommandBase {
		public StorageGetAppointmentByIdCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) { }
		public override string Id { get { return "GETAPTBYID"; } }
		string AppointmentId { get; set; }
		protected override IEnumerable<Appointment> GetAppointments() {
			var helper = new AppointmentSearchHelper(null as XtraScheduler.Resource, Storage.Appointments);
			// Yields exactly one item, which is null when no appointment has that client id. The
			// lookup runs only when the serializer enumerates the sequence.
			yield return helper.FindAppointmentByClientId(AppointmentId);
		}
		protected override void ParseParameters(string parameters) {
			AppointmentId = parameters;
		}
	}
	#endregion
}
