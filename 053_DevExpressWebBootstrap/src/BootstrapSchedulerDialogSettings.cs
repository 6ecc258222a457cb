/*
 * Serves as the base for Bootstrap scheduler dialog settings and keeps the scheduler's dialogs
 * settings container for derived settings.
 */
using System;
using DevExpress.Web.ASPxScheduler.Dialogs;

namespace DevExpress.Web.Bootstrap {
	public abstract class BootstrapSchedulerDialogSettings<TViewModel, TLayoutElements> : BootstrapDialogLayoutSettings<TViewModel, TLayoutElements>
		where TViewModel : DialogViewModelBase
		where TLayoutElements : BootstrapDialogLayoutElementCollection<TViewModel>, new() {
		protected BootstrapSchedulerDialogsSettings SettingsContainer { get; private set; }
		protected BootstrapSchedulerDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer, Func<TViewModel> create) : base(null, create) {
			SettingsContainer = settingsContainer;
		}
	}
}
