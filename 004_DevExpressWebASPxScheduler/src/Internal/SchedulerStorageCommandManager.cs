/*
 * Registers the callback commands a storage control answers and finds one by its Id. The read-only
 * commands are always created. The editing commands for reminders and appointments come from a
 * virtual method, so a subclass can change or drop them.
 */
using DevExpress.XtraScheduler.Native;
using System.Collections.Generic;
namespace DevExpress.Web.ASPxScheduler.Internal {
	public class SchedulerStorageCommandManager : SchedulerCallbackCommandManagerBase {
		protected ASPxSchedulerStorageControl StorageControl { get; private set; }
		public SchedulerStorageCommandManager(ASPxSchedulerStorageControl storageControl) {
			this.StorageControl = storageControl;
		}
		protected internal override SchedulerCallbackCommandCollection CreateCallbackCommands() {
			SchedulerCallbackCommandCollection commands = new SchedulerCallbackCommandCollection() {
				new StorageProcessRemindersCommand(this.StorageControl),
				new StorageFetchAllAppointmentsCommand(this.StorageControl),
				new StorageFetchAllResourcesCommand(this.StorageControl),
				new StorageGetAppointmentByIdCommand(this.StorageControl),
				new StorageGetResourceByIdCommand(this.StorageControl),
				new StorageFetchAppointmentDates(this.StorageControl),
				new StorageFetchDateNavigatorCustomizationData(this.StorageControl)
			};
			commands.AddRange(CreateEditableCallbackCommands());
			return commands;
		}
		/// <summary>
		/// Adds seven commands: dismiss or snooze one or all reminders, and insert, update or
		/// delete an appointment; all share the same storage control.
		/// </summary>
		protected virtual SchedulerCallbackCommandCollection CreateEditableCallbackCommands() {
			return new SchedulerCallbackCommandCollection() {
				new StorageDismissReminderCommand(this.StorageControl),
				new StorageDismissAllRemindersCommand(this.StorageControl),
				new StorageSnoozeReminderCommand(this.StorageControl),
				new StorageSnoozeAllRemindersCommand(this.StorageControl),
				new StorageInsertAppointmentCommand(this.StorageControl),
				new StorageUpdateAppointmentCommand(this.StorageControl),
				new StorageDeleteAppointmentCommand(this.StorageControl)
			};
		}
		/// <summary>
		/// Matches the command info Id by exact ordinal string comparison and takes the first
		/// match, so command Ids need to be distinct.
		/// </summary>
		protected internal override ISchedulerCallbackCommand LookupCallbackCommand(CallbackCommandInfoBase commandInfo) {
			return this.Commands.Find(c => string.Equals(c.Id, commandInfo.Id));
		}
}
}
