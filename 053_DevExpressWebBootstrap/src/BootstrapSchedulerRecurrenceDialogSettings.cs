/*
 * Closes the generic settings over the default RecurrenceEditDialogViewModel and its layout
 * collection, and keeps no view model of its own.
 */
using System.Web.UI;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.Bootstrap.Internal.LayoutBuilding;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapSchedulerRecurrenceDialogSettings : BootstrapSchedulerRecurrenceDialogSettings<RecurrenceEditDialogViewModel, RecurrenceEditBootstrapDialogLayoutElementCollection> {
		public BootstrapSchedulerRecurrenceDialogSettings(BootstrapSchedulerDialogsSettings settingContainer, BootstrapSchedulerAppointmentDialogSettings apptSettings) : base(settingContainer, null) { }

		/// <summary>
		/// Reads and writes the appointment dialog view model's RecurrenceViewModel. It returns
		/// null, and drops writes, when no settings container is set.
		/// </summary>
		public override RecurrenceEditDialogViewModel ViewModel {
			get {
				return SettingsContainer != null ? SettingsContainer.AppointmentDialog.ViewModel.RecurrenceViewModel : null;
			}
			set {
				if (SettingsContainer != null)
					SettingsContainer.AppointmentDialog.ViewModel.RecurrenceViewModel = value;
			}
		}
	}
}
