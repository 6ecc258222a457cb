/*
 * Defines the default layout of the appointment edit dialog. The element collection has factory
 * methods for the recurrence, button and status-info groups and for single buttons with localized
 * captions. The settings class fills a collection in a fixed order: a two-column main group of
 * appointment fields, then the recurrence group, a nested recurrence layout taken from
 * RecurrenceViewModel, the buttons and the status info. Layout settings lookups are answered from
 * the container given at construction.
 */
using DevExpress.Web.ASPxScheduler.Controls;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Localization;
using System;
using System.Text;

namespace DevExpress.Web.ASPxScheduler {
	public class AppointmentEditDialogLayoutElementCollection : DialogLayoutElementCollection<AppointmentEditDialogViewModel> {
		/// <summary>
		/// Two-column group that holds only the IsRecurring field; the recurrence details come from
		/// the nested layout added after it.
		/// </summary>
		public DialogFieldGroup CreateDefaultRecurrenceGroup() {
			return CreateGroup("Recurrence", recurrenceGroup => {
				recurrenceGroup.ColCount = 2;
				recurrenceGroup.LayoutElements.CreateField(m => m.IsRecurring);
			});
		}
		/// <summary>
		/// The button ids Save, Cancel and Delete and their captions match the single-button
		/// factories below, so changing one set means changing the other.
		/// </summary>
		public DialogFieldGroup CreateDefaultButtonsGroup() {
			return CreateGroup("ButtonsGroup", g => {
				g.Name = "ButtonsGroup";
				g.LayoutElements.CreateButtonGroup(dialogButtonGroup => {
					dialogButtonGroup.Buttons.CreateButton("Save", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonOk));
					dialogButtonGroup.Buttons.CreateButton("Cancel", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonCancel));
					dialogButtonGroup.Buttons.CreateButton("Delete", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonDelete));
				});
			});
		}
		/// <summary>
		/// Hosts an ASPxSchedulerStatusInfo control with the fixed ID schedulerStatusInfo and
		/// Priority 1.
		/// </summary>
		public DialogFieldGroup CreateDefaultStatusInfoGroup() {
			return CreateGroup("StatusInfoGroup", g => {
				g.LayoutElements.CreateWebControlContainer().SetupControl<ASPxSchedulerStatusInfo>(control => {
					control.ID = "schedulerStatusInfo";
					control.Priority = 1;
				});
			});
		}
		public DialogButton CreateDefaultSaveButton() {
			return CreateButton("Save", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonOk));
		}
		public DialogButton CreateDefaultCancelButton() {
			return CreateButton("Cancel", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonCancel));
		}
		public DialogButton CreateDefaultDeleteButton() {
			return CreateButton("Delete", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonDelete));
		}
	}
	public class AppointmentDialogLayoutSettings : DialogLayoutSettings<AppointmentEditDialogViewModel, AppointmentEditDialogLayoutElementCollection> {
		/// <summary>
		/// Set once in the constructor; the base gets a null properties owner, so settings lookups
		/// go through this container.
		/// </summary>
		protected ASPxSchedulerDialogLayoutSettings SettingsContainer { get; private set; }
		public AppointmentDialogLayoutSettings(ASPxSchedulerDialogLayoutSettings settingContainer)
			: base((IPropertiesOwner)null) {
			SettingsContainer = settingContainer;
		}
		/// <summary>
		/// Returns the container's RecurrenceDialog settings whatever type is asked for.
		/// </summary>
		protected override DialogLayoutSettings GetLayoutSettings(Type type) {
			return SettingsContainer.RecurrenceDialog;
		}
		protected override void PopulateDefaultLayoutElements(AppointmentEditDialogLayoutElementCollection result) {
			result.CreateGroup("MainGroup", mainGroup => {
				mainGroup.ColCount = 2;
				// SingleColumnOrder differs from declaration order: Location is declared after
				// IsAllDay but numbered 2, so by number the fields run Subject, Location,
				// IsAllDay, StartTime, EndTime, LabelKey, StatusKey, ResourceIds, Reminder,
				// TimeZoneId, Description.
				mainGroup.LayoutElements.CreateField(m => m.Subject, f => { f.SingleColumnOrder = 1; f.ColSpan = 2; });
				mainGroup.LayoutElements.CreateField(m => m.IsAllDay, f => { f.SingleColumnOrder = 3; });
				mainGroup.LayoutElements.CreateField(m => m.Location, f => { f.SingleColumnOrder = 2; });
				// The nested TimeOfDay field adds a time part to StartTime; EndTime gets the same
				// below.
				mainGroup.LayoutElements.CreateField(m => m.StartTime, f => { f.SingleColumnOrder = 4; f.NestedFields.CreateNestedField(m => m.StartTime.TimeOfDay); });
				mainGroup.LayoutElements.CreateField(m => m.LabelKey, f => { f.SingleColumnOrder = 6; });
				mainGroup.LayoutElements.CreateField(m => m.EndTime, f => {f.SingleColumnOrder = 5; f.NestedFields.CreateNestedField(m => m.EndTime.TimeOfDay); });
				mainGroup.LayoutElements.CreateField(m => m.StatusKey, f => { f.SingleColumnOrder = 7; });
				mainGroup.LayoutElements.CreateField(m => m.ResourceIds, f => { f.SingleColumnOrder = 8; f.ColSpan = 2; });
				mainGroup.LayoutElements.CreateField(m => m.Reminder, f => { f.SingleColumnOrder = 9; });
				mainGroup.LayoutElements.CreateField(m => m.TimeZoneId, f => { f.SingleColumnOrder = 10; });
				mainGroup.LayoutElements.CreateField(m => m.Description, f => { f.SingleColumnOrder = 11; f.ColSpan = 2; });
			});
			result.CreateDefaultRecurrenceGroup();
			result.CreateLayout<RecurrenceEditDialogViewModel>(m => m.RecurrenceViewModel);
			result.CreateDefaultButtonsGroup();
			result.CreateDefaultStatusInfoGroup();
		}
	}
}
