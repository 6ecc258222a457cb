/*
 * Settings for the scheduler's dialog that asks how to edit a recurring appointment, in Bootstrap
 * rendering. UseViewModel builds settings typed to a derived view model on the same container and
 * stores them as CurrentSettings for further setup. Visibility is kept on the scheduler's
 * OptionsForms, not in this object, and Assign copies it after the base settings inside an update
 * block. The dialog control comes from BootstrapSchedulerRecurrentAppointmentEditDialogLayout.
 */
using DevExpress.Utils.Serializing;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.Bootstrap.Internal;
using System;
using System.ComponentModel;
using System.Linq.Expressions;
namespace DevExpress.Web.Bootstrap {
	public class RecurrentAppointmentEditBootstrapDialogLayoutElementCollection : BootstrapDialogLayoutElementCollection<RecurrentAppointmentEditDialogViewModel> { }
	public class BootstrapSchedulerRecurrentAppointmentEditDialogSettings<TViewModel, TLayoutElements> : BootstrapSchedulerDialogSettings<TViewModel, TLayoutElements>
		where TViewModel : RecurrentAppointmentEditDialogViewModel<TViewModel>
		where TLayoutElements : BootstrapDialogLayoutElementCollection<TViewModel>, new() {
		public BootstrapSchedulerRecurrentAppointmentEditDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer, Func<TViewModel> create)
			: base(settingsContainer, create) {
		}
		public BootstrapSchedulerRecurrentAppointmentEditDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>()
			where T : RecurrentAppointmentEditDialogViewModel<T>, new() {
			return UseViewModel<T>(() => new T());
		}
		public BootstrapSchedulerRecurrentAppointmentEditDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>(Func<T> create)
			where T : RecurrentAppointmentEditDialogViewModel<T> {
			// The caller continues configuring the returned object, which has also become
			// CurrentSettings.
			BootstrapSchedulerRecurrentAppointmentEditDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> settings = new BootstrapSchedulerRecurrentAppointmentEditDialogSettings<T, BootstrapDialogLayoutElementCollection<T>>(SettingsContainer, create);
			CurrentSettings = settings;
			return settings;
		}
		[AutoFormatEnable, Description(""), DevExpress.Utils.Serializing.XtraSerializableProperty]
		[DefaultValue(SchedulerFormVisibility.PopupWindow), NotifyParentProperty(true)]
		public SchedulerFormVisibility Visibility {
			// There is no backing field: reading and writing go to the scheduler's
			// RecurrentAppointmentEditFormVisibility.
			get { return SettingsContainer.Scheduler.OptionsForms.RecurrentAppointmentEditFormVisibility; }
			set {
				SettingsContainer.Scheduler.OptionsForms.RecurrentAppointmentEditFormVisibility = value;
			}
		}
		protected override DevExpress.Web.Internal.LayoutBuilder.DialogControl CreateDialogControlForViewModel() {
			return new Internal.BootstrapSchedulerRecurrentAppointmentEditDialogLayout<TViewModel>(SettingsContainer.Scheduler);
		}
		public override void Assign(PropertiesBase source) {
			// Wrapping the copy in BeginUpdate and EndUpdate groups all property changes into one
			// update; finally runs EndUpdate on every path.
			BeginUpdate();
			try {
				base.Assign(source);
				// A source of any other type, including a generic variant, stops after the base
				// copy and leaves Visibility unchanged.
				BootstrapSchedulerRecurrentAppointmentEditDialogSettings src = source as BootstrapSchedulerRecurrentAppointmentEditDialogSettings;
				if(src == null) {
					return;
				}
				Visibility = src.Visibility;
			} finally {
				EndUpdate();
			}
		}
		private static void CreateMainGroupFields(BootstrapDialogFieldGroup<TViewModel> mainGroup) {
			// Confirm comes first and Action second in the main group.
			mainGroup.LayoutElements.CreateField(m => m.Confirm);
			mainGroup.LayoutElements.CreateField(m => m.Action);
		}
	}
	public class BootstrapSchedulerRecurrentAppointmentEditDialogSettings : BootstrapSchedulerRecurrentAppointmentEditDialogSettings<RecurrentAppointmentEditDialogViewModel, RecurrentAppointmentEditBootstrapDialogLayoutElementCollection> {
		public BootstrapSchedulerRecurrentAppointmentEditDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer)
			: base(settingsContainer, null) {
		}
	}
}
