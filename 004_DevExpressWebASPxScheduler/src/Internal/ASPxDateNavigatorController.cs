/*
 * Collects the appointments that the date navigator highlights. It returns them, together with
 * work days and holidays, as a dictionary that serves as the callback result. The abstract base
 * filters storage appointments for an interval by visible resources, the storage's external filter
 * and resource sharing. It keeps the list for GetDateCustomizationInfo to serialize. The
 * standalone-storage controller binds to a storage control and rebuilds the list on connect and on
 * each visible-month change of the calendar. The serializer packs the week-day flags as an int,
 * the holiday dates and the serialized appointments.
 */
using System;
using System.Collections;
using System.Web.UI;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using System.Collections.Generic;
using DevExpress.XtraScheduler.Internal;
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using System.Linq;
namespace DevExpress.Web.ASPxScheduler.Internal {
	public abstract class ASPxDateNavigatorControllerBase : DateNavigatorController {
		public ASPxDateNavigatorControllerBase(IDateNavigatorControllerOwner owner) : base(owner) {
			// Starts empty, so serializing before any population produces an empty appointment
			// list.
			Appointments = new List<Appointment>();
		}
		protected abstract WorkDaysCollection WorkDays { get; }
		protected IASPxDateNavigatorControllerOwner DateNavigator { get { return (IASPxDateNavigatorControllerOwner)Owner; } }
		protected List<Appointment> Appointments { get; set; }
		/// <summary>
		/// Both the base update check and the navigator's highlight setting must be true; with
		/// highlighting disabled, nothing is fetched.
		/// </summary>
		protected internal bool NeedFetchAppointments() {
			return CanUpdateAppointmentDatesMap() && CanFillAppointmentDatesMap();
		}
		protected override bool CanFillAppointmentDatesMap() {
			return DateNavigator.IsAppointmentDatesHighlightEnabled();
		}
		public virtual object GetCallbackResultJson() {
			return GetDateCustomizationInfo();
		}
		protected WeekDays GetWeekDays() {
			return WorkDays.GetWeekDays();
		}
		protected internal abstract TimeInterval GetVisibleIntervalInternal(InnerSchedulerControl innerControl);
		protected internal Dictionary<string, object> GetDateCustomizationInfo() {
			DateNavigatorCustomizationDataSerializer serializer = new DateNavigatorCustomizationDataSerializer(GetDataControl());
			return serializer.ToJson(Appointments, WorkDays);
		}
		protected override void PopulateAppointmentDatesMap(TimeInterval filterInterval, ResourceBaseCollection visibleResources) {
			// With no storage, the earlier appointment list is left unchanged.
			if(Storage == null)
				return;
			AppointmentResourcesMatchFilter filter = new AppointmentResourcesMatchFilter();
			filter.TimeZoneHelper = TimeZoneHelper;
			filter.Resources = visibleResources;
			filter.AppointmentExternalFilter = StorageBaseExtension.CreateAppointmentExternalFilterPredicate(Storage);
			filter.ResourceSharing = Storage.ResourceSharing;
			// Without an inner control, the filter keeps its own default for
			// ShowOnlyResourceAppointments.
			if (InnerControl != null)
				filter.ShowOnlyResourceAppointments = InnerControl.OptionsView.ShowOnlyResourceAppointments;
			// Replaces the list with a new one holding only the appointments in the interval whose
			// resource ids match the filter.
			Appointments = Storage.GetAppointments(filterInterval).Where(apt => filter.MatchAppointmentResourceIds(apt)).ToList();
		}
		protected internal abstract void ConnectToControlCore(ASPxSchedulerDataWebControlBase control);
		protected abstract ASPxSchedulerDataWebControlBase GetDataControl();
	}
	public class ASPxDateNavigatorController_StandaloneStorage : ASPxDateNavigatorControllerBase {
		ASPxSchedulerDataWebControlBase control;
		public ASPxDateNavigatorController_StandaloneStorage(IDateNavigatorControllerOwner owner) : base(owner) { }
		protected ASPxSchedulerStorageControl StorageControl { get { return control as ASPxSchedulerStorageControl; } }
		protected override ASPxSchedulerDataWebControlBase GetDataControl() { return StorageControl; }
		protected override TimeZoneHelper TimeZoneHelper { get { return StorageControl.TimeZoneHelper; } }
		protected override WorkDaysCollection WorkDays { get { return StorageControl.WorkDays; } }
		protected internal override void ConnectToControlCore(ASPxSchedulerDataWebControlBase control) {
			// Removing the handlers before resubscribing means repeated connects don't stack a
			// second VisibleMonthChanged handler. The rebuild at the end fills the list from the
			// new storage right away.
			UnsubscribeEvents();
			this.control = control;
			Storage = control.Storage;
			SubscribeEvents();
			UpdateAppointmentDatesMapCore();
		}
		protected internal override void SubscribeEvents() {
			base.SubscribeEvents();
			((ASPxDateNavigator)Owner).Calendar.VisibleMonthChanged += new EventHandler(Calendar_VisibleMonthChanged);
		}
		void Calendar_VisibleMonthChanged(object sender, EventArgs e) {
			UpdateAppointmentDatesMapCore();
		}
		protected internal override void UnsubscribeEvents() {
			base.UnsubscribeEvents();
			((ASPxDateNavigator)Owner).Calendar.VisibleMonthChanged -= new EventHandler(Calendar_VisibleMonthChanged);
		}
		protected override bool CanObtainVisibleAppointments() {
			return Storage != null;
		}
		protected override TimeInterval GetVisibleInterval() {
			return DateNavigator.GetCalendarVisibleInterval();
		}
		/// <summary>
		/// Like GetVisibleInterval, this ignores the inner control and uses the calendar's visible
		/// range.
		/// </summary>
		protected internal override TimeInterval GetVisibleIntervalInternal(InnerSchedulerControl innerControl) {
			return DateNavigator.GetCalendarVisibleInterval();
		}
		protected override ResourceBaseCollection GetVisibleResources() {
			return ((IInternalSchedulerStorageBase)Storage).GetVisibleResources(true);
		}
	}
	public class DateNavigatorCustomizationDataSerializer {
		public DateNavigatorCustomizationDataSerializer(ASPxSchedulerDataWebControlBase dataControl) {
			DataControl = dataControl;
		}
		ASPxSchedulerDataWebControlBase DataControl { get; set; }
		public Dictionary<string, object> ToJson(IEnumerable<Appointment> appointments, WorkDaysCollection workDays) {
			// The work days go out as the integer value of the WeekDays flags, and the holidays as
			// the key dates of the calculator's holiday dictionary.
			return new Dictionary<string, object>() {
				{ "workDays", (int)workDays.GetWeekDays() },
				{ "holidays", GetHolidaysJson(workDays) },
				{ "appointments", StorageObjectsSerializer.SerializeAppointments(appointments, DataControl) }
			};
		}
		IList<DateTime> GetHolidaysJson(WorkDaysCollection workDays) {
			return workDays.Calculator.Holidays.Keys.ToList();
		}
	}
}
