/*
 * Extension methods that add, insert, remove and create appointments on a scheduler. Unbound item
 * collections are edited directly. For bound ones, inserts and removals go through the source
 * object manager of the scheduler's DataSource. Removal first raises a cancelable event and marks
 * occurrences as deleted instead of removing them.
 */
using System;
using System.Collections.Generic;
using System.Linq;
namespace DevExpress.Xpf.Scheduling.Internal {
	internal static class SchedulerAppointmentCrudHelper {
		public static void AddAppointment(this SchedulerControl scheduler, AppointmentItem appointment) {
			InsertAppointment(scheduler, appointment, scheduler.AppointmentItems.Count);
		}
		public static void InsertAppointment(this SchedulerControl scheduler, AppointmentItem appointment, int index) {
			// The index may equal Count to append, which AddAppointment relies on.
			if(index < 0 || index > scheduler.AppointmentItems.Count)
				throw new ArgumentOutOfRangeException("index");
			if(!scheduler.AppointmentItems.IsBound) {
				scheduler.AppointmentItems.Insert(index, appointment);
				return;
			}
			DataSource dataSource = scheduler.DataSource as DataSource;
			// A bound scheduler whose DataSource is not a DataSource instance is skipped without
			// error.
			if(dataSource == null)
				return;
			if(appointment.SourceObject == null)
				dataSource.AppointmentSourceObjectManager.AssignSourceObject(appointment);
			appointment.ActualMappings = dataSource.AppointmentSourceObjectManager.ActualMappings;
			// The item is cached under its source object before that object is inserted into the
			// source.
			scheduler.NewWindowAppointmentCache.Add(appointment.SourceObject, appointment);
			dataSource.AppointmentSourceObjectManager.InsertToSource(appointment.SourceObject, index);
		}
		public static void RemoveAppointment(this SchedulerControl scheduler, AppointmentItem appointment) {
			if(appointment == null)
				return;
			AppointmentItemCancelEventArgs e = new AppointmentItemCancelEventArgs(appointment);
			scheduler.RaiseBeforeAppointmentItemDelete(e);
			if(e.Cancel)
				return;
			// Occurrences and changed occurrences of a series are marked as deleted occurrences
			// rather than removed.
			if(appointment.Type == XtraScheduler.AppointmentType.Occurrence || appointment.Type == XtraScheduler.AppointmentType.ChangedOccurrence) {
				appointment.Type = XtraScheduler.AppointmentType.DeletedOccurrence;
				return;
			}
			if(!scheduler.AppointmentItems.IsBound) {
				scheduler.AppointmentItems.Remove(appointment);
				return;
			}
			DataSource dataSource = scheduler.DataSource as DataSource;
			if(dataSource == null)
				return;
			if(appointment.SourceObject == null)
				return;
			dataSource.AppointmentSourceObjectManager.RemoveFromSource(appointment.SourceObject);
		}
		public static AppointmentItem CreateNewAppointmentItem(this SchedulerControl scheduler) {
			if(scheduler.AppointmentItems.IsBound) {
				DataSource dataSource = scheduler.DataSource as DataSource;
				if(dataSource != null)
					return dataSource.AppointmentSourceObjectManager.CreateObjectItemCore();
			} 
			return new AppointmentItem();
		}
	}
}
