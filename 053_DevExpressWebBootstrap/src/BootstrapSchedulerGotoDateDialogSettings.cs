/*
 * Settings for the scheduler's Go To Date dialog in Bootstrap rendering. UseViewModel creates
 * settings typed to a derived view model and makes them CurrentSettings. Visibility has no field
 * of its own; it reads and writes the scheduler's OptionsForms. Assign copies the base settings
 * and then Visibility between BeginUpdate and EndUpdate, and the dialog control is a
 * BootstrapSchedulerGotoDateDialogLayout.
 */
using System;
using System.ComponentModel;
using System.Linq.Expressions;
using DevExpress.Utils.Serializing;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.Bootstrap.Internal;
namespace DevExpress.Web.Bootstrap {
	public class GotoDateBootstrapDialogLayoutElementCollection : BootstrapDialogLayoutElementCollection<GotoDateDialogViewModel> { }
	public class BootstrapSchedulerGotoDateDialogSettings<TViewModel, TLayoutElements> : BootstrapSchedulerDialogSettings<TViewModel, TLayoutElements>
		where TViewModel : GotoDateDialogViewModel<TViewModel>
		where TLayoutElements : BootstrapDialogLayoutElementCollection<TViewModel>, new() {
		public BootstrapSchedulerGotoDateDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer, Func<TViewModel> create)
			: base(settingsContainer, create) {
		}
		public BootstrapSchedulerGotoDateDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>()
			where T : GotoDateDialogViewModel<T>, new() {
			return UseViewModel<T>(() => new T());
		}
		public BootstrapSchedulerGotoDateDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>(Func<T> create)
			where T : GotoDateDialogViewModel<T> {
			// The replacement shares SettingsContainer, so it still controls the same scheduler's
			// Go To Date form.
			BootstrapSchedulerGotoDateDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> settings = new BootstrapSchedulerGotoDateDialogSettings<T, BootstrapDialogLayoutElementCollection<T>>(SettingsContainer, create);
			CurrentSettings = settings;
			return settings;
		}
		[Description(""), AutoFormatEnable, DefaultValue(SchedulerFormVisibility.PopupWindow),
		DevExpress.Utils.Serializing.XtraSerializableProperty, NotifyParentProperty(true)]
		public SchedulerFormVisibility Visibility {
			// The value lives on the scheduler's OptionsForms, so every settings object bound to
			// that scheduler sees the same value.
			get { return SettingsContainer.Scheduler.OptionsForms.GotoDateFormVisibility; }
			set {
				SettingsContainer.Scheduler.OptionsForms.GotoDateFormVisibility = value;
			}
		}
		protected override DevExpress.Web.Internal.LayoutBuilder.DialogControl CreateDialogControlForViewModel() {
			return new Internal.BootstrapSchedulerGotoDateDialogLayout<TViewModel>(SettingsContainer.Scheduler);
		}
		public override void Assign(PropertiesBase source) {
			// EndUpdate in finally still runs on the early return below or when base.Assign
			// throws.
			BeginUpdate();
			try {
				base.Assign(source);
				// Visibility is copied only when the source is the non-generic settings type; a
				// source of a derived generic variant gets only the base copy.
				BootstrapSchedulerGotoDateDialogSettings src = source as BootstrapSchedulerGotoDateDialogSettings;
				if(src == null) {
					return;
				}
				Visibility = src.Visibility;
			} finally {
				EndUpdate();
			}
		}
		private static void CreateMainGroupFields(BootstrapDialogFieldGroup<TViewModel> group) {
			// The main group shows the Date field and then the ViewType field, in that order.
			group.LayoutElements.CreateField(m => m.Date);
			group.LayoutElements.CreateField(m => m.ViewType);
		}
	}
	public class BootstrapSchedulerGotoDateDialogSettings : BootstrapSchedulerGotoDateDialogSettings<GotoDateDialogViewModel, GotoDateBootstrapDialogLayoutElementCollection> {
		public BootstrapSchedulerGotoDateDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer)
			: base(settingsContainer, null) {
		}
	}
}
