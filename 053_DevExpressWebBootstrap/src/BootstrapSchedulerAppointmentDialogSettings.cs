/*
 * Configures the Bootstrap scheduler's appointment edit dialog, with a non-generic default form
 * and a generic form that lets callers plug in their own view model. Settings read and write
 * scheduler options through the shared SettingsContainer. UseViewModel builds a new typed instance
 * over the same container and stores it as CurrentSettings, so later configuration belongs on the
 * returned object. The default layout is built from the appointment storage mappings: most
 * optional fields appear only when their mapping name is non-empty, unless dontCheckMapping forces
 * them all in.
 */
using System;
using System.Web.UI;
using System.ComponentModel;
using DevExpress.Data.Utils;
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Bootstrap.Scheduler.Extensions;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapSchedulerAppointmentDialogSettings : BootstrapSchedulerAppointmentDialogSettings<AppointmentEditDialogViewModel, AppointmentEditBootstrapDialogLayoutElementCollection> {
		/// <summary>
		/// Passes null as the view-model factory, so no custom creation delegate is supplied.
		/// </summary>
		public BootstrapSchedulerAppointmentDialogSettings(BootstrapSchedulerDialogsSettings settingContainer) : base(settingContainer, null) { }
	}

	public class BootstrapSchedulerAppointmentDialogSettings<TViewModel, TLayoutElements> : BootstrapSchedulerDialogSettings<TViewModel, TLayoutElements>
		where TViewModel : AppointmentEditDialogViewModel<TViewModel>
		where TLayoutElements : BootstrapDialogLayoutElementCollection<TViewModel>, new() {

		public BootstrapSchedulerAppointmentDialogSettings(BootstrapSchedulerDialogsSettings settingContainer, Func<TViewModel> create) : base(settingContainer, create) { }

		public BootstrapSchedulerAppointmentDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>() where T : AppointmentEditDialogViewModel<T>, new () {
			// The new() constraint lets this overload supply the factory itself and delegate to
			// the Func overload.
			return UseViewModel<T>(() => new T());
		}
		public BootstrapSchedulerAppointmentDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>(Func<T> create) where T : AppointmentEditDialogViewModel<T> {
			// The new settings object shares this object's SettingsContainer, so both act on the
			// same scheduler.
			var result = new BootstrapSchedulerAppointmentDialogSettings<T, BootstrapDialogLayoutElementCollection<T>>(SettingsContainer, create);
			CurrentSettings = result;
			return result;
		}

		[
#pragma warning disable 612
		AutoFormatEnable, NotifyParentProperty(true), Description(""),
		DefaultValue(DevExpress.Web.ASPxScheduler.SchedulerFormVisibility.PopupWindow),
#pragma warning restore 612
		XtraSerializableProperty()
		]
		public DevExpress.Web.ASPxScheduler.SchedulerFormVisibility Visibility {
			// The value lives on the scheduler's OptionsForms rather than in this object, so every
			// settings object over the same scheduler sees the same value.
			get { return SettingsContainer.Scheduler.OptionsForms.AppointmentFormVisibility; }
			set { SettingsContainer.Scheduler.OptionsForms.AppointmentFormVisibility = value; }
		}

		protected internal override BootstrapDialogLayoutSettings GetLayoutSettings(Type type) {
			// The type argument is ignored; the recurrence dialog's current settings are returned
			// in every case.
			return SettingsContainer.RecurrenceDialog.CurrentSettings;
		}

		protected override DialogControl CreateDialogControlForViewModel() {
			// The dialog control is bound to the container's scheduler and typed by this
			// instance's TViewModel.
			return new BootstrapSchedulerAppointmentEditDialogLayout<TViewModel>(SettingsContainer.Scheduler);
		}

		protected override void PopulateDefaultLayoutElements(TLayoutElements result, bool dontCheckMapping) {
			// Empty mapping names drive the field checks below.
			var appointmentMapping = SettingsContainer.Scheduler.Storage.Appointments.Mappings;
			var customAppointmentMapping = SettingsContainer.Scheduler.Storage.Appointments.CustomFieldMappings;
			// Example: with dontCheckMapping false and only Subject mapped, the group gets
			// Subject, StartTime and EndTime, plus any named custom fields.
			result.CreateGroup("MainGroup", mainGroup => {
				if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.Subject))
					mainGroup.LayoutElements.CreateField(m => m.Subject, f => BootstrapDialogUtils.SetColSpan(f, 6, 12));
				if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.AllDay))
					mainGroup.LayoutElements.CreateField(m => m.IsAllDay, f => BootstrapDialogUtils.SetColSpan(f, 6, 12));
				if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.Location))
					mainGroup.LayoutElements.CreateField(m => m.Location, f => BootstrapDialogUtils.SetColSpan(f, 6, 12));
				// StartTime is added whatever the mappings say, with a nested field for its
				// time-of-day part.
				mainGroup.LayoutElements.CreateField(m => m.StartTime, f => {
					BootstrapDialogUtils.SetColSpan(f, 6, 12);
					f.NestedFields.CreateNestedField(m => m.StartTime.TimeOfDay);
				});
				if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.Label))
					mainGroup.LayoutElements.CreateField(m => m.LabelKey, f => BootstrapDialogUtils.SetColSpan(f, 6, 12));
				// EndTime is likewise unconditional and carries its own nested time-of-day field.
				mainGroup.LayoutElements.CreateField(m => m.EndTime, f => {
					BootstrapDialogUtils.SetColSpan(f, 6, 12);
					f.NestedFields.CreateNestedField(m => m.EndTime.TimeOfDay);
				});
				if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.Status))
					mainGroup.LayoutElements.CreateField(m => m.StatusKey, f => BootstrapDialogUtils.SetColSpan(f, 6, 12));
				if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.ResourceId))
					mainGroup.LayoutElements.CreateField(m => m.ResourceIds, f => BootstrapDialogUtils.SetColSpan(f, 6, 12));
				if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.ReminderInfo))
					mainGroup.LayoutElements.CreateField(m => m.Reminder, f => BootstrapDialogUtils.SetColSpan(f, 6, 12));
				if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.TimeZoneId))
					mainGroup.LayoutElements.CreateField(m => m.TimeZoneId, f => BootstrapDialogUtils.SetColSpan(f, 6, 12));
				if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.Description))
					mainGroup.LayoutElements.CreateField(m => m.Description);
				// Custom field mappings are only consulted when mappings are checked, and entries
				// with an empty Name are skipped.
				if(!dontCheckMapping) {
					foreach(ASPxAppointmentCustomFieldMapping item in customAppointmentMapping) {
						if( !string.IsNullOrEmpty(item.Name)) {
							var field = new BootstrapDialogField();
							BootstrapDialogUtils.SetColSpan(field, 6, 12);
							field.FieldName = item.Name;
							mainGroup.LayoutElements.Add(field);
						}
					}
				}
			});
			// The recurrence group and the nested recurrence view-model layout are added together,
			// only when recurrence is mapped or checks are off.
			if(dontCheckMapping || !string.IsNullOrEmpty(appointmentMapping.RecurrenceInfo)) {
				result.CreateDefaultRecurrenceGroup();
				result.CreateLayout(m => m.RecurrenceViewModel);
			}
			// Button and status groups are always added, after the main and recurrence groups.
			result.CreateAppointmentEditDefaultButtonsGroup();
			result.CreateDefaultStatusInfoGroup();
		}
		public override void Assign(PropertiesBase source) {
			// BeginUpdate and EndUpdate bracket the copy; the finally block runs EndUpdate even on
			// the early return or an exception.
			BeginUpdate();
			try {
				base.Assign(source);
				// Sources that are not the non-generic type still get the base copy but keep this
				// scheduler's Visibility unchanged.
				var src = source as BootstrapSchedulerAppointmentDialogSettings;
				if(src == null) return;
				Visibility = src.Visibility;
			} finally {
				EndUpdate();
			}
		}
	}

	/// <summary>
	/// Adds no members; it only fixes the element type to RecurrenceEditDialogViewModel.
	/// </summary>
	public class RecurrenceEditBootstrapDialogLayoutElementCollection : BootstrapDialogLayoutElementCollection<RecurrenceEditDialogViewModel> { }

}
