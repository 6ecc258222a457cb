/*
 * Defines settings for the dialog that confirms deleting a recurring appointment in the Bootstrap
 * scheduler. A generic settings class is parameterized by view model and layout element
 * collection. A non-generic class fixes both to the default types for use by the dialogs
 * container. UseViewModel swaps in settings for another view model type, records them as the
 * current settings and returns them for further setup. Visibility is not stored here but forwarded
 * to the scheduler's form options.
 */
namespace DevExpress.Web.Bootstrap {
    using System;
    using System.ComponentModel;
    using System.Web.UI.WebControls;
    using DevExpress.Utils.Serializing;
    using DevExpress.Web.ASPxScheduler;
    using DevExpress.Web.ASPxScheduler.Dialogs;
    using DevExpress.Web.ASPxScheduler.Internal;
    using DevExpress.Web.ASPxScheduler.Localization;
    using DevExpress.Web.Bootstrap.Internal;
    using DevExpress.Web.Internal.LayoutBuilder;

    public class RecurrentAppointmentDeleteBootstrapDialogLayoutElementCollection : BootstrapDialogLayoutElementCollection<RecurrentAppointmentDeleteDialogViewModel> {
        public RecurrentAppointmentDeleteBootstrapDialogLayoutElementCollection() {
        }
    }
    public class BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings<TViewModel, TLayoutElements> : BootstrapSchedulerDialogSettings<TViewModel, TLayoutElements>
        where TViewModel : RecurrentAppointmentDeleteDialogViewModel<TViewModel>
        where TLayoutElements : BootstrapDialogLayoutElementCollection<TViewModel>, new() {
        private static Action<BootstrapDialogFieldGroup<TViewModel>> defaultMainGroupLayout = mainGroup => {
            mainGroup.LayoutElements.CreateField(m => m.Confirm);
            mainGroup.LayoutElements.CreateField(m => m.Action);
        };

        public BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer, Func<TViewModel> create)
            : base(settingsContainer, create) {
        }
        /// <summary>
        /// This overload requires a public parameterless constructor on T, and each view model is
        /// then made with new T() through the overload below.
        /// </summary>
        public BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>()
            where T : RecurrentAppointmentDeleteDialogViewModel<T>, new() {
            return UseViewModel<T>(() => new T());
        }
        /// <summary>
        /// Builds a new settings object on the same container, with the layout element collection
        /// fixed to the plain generic type, and stores it as CurrentSettings. Further configuration
        /// belongs on the returned object, not on this one.
        /// </summary>
        public BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>(Func<T> create)
            where T : RecurrentAppointmentDeleteDialogViewModel<T> {
            var settings = new BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings<T, BootstrapDialogLayoutElementCollection<T>>(SettingsContainer, create);
            CurrentSettings = settings;
            return settings;
        }
        [DefaultValue(SchedulerFormVisibility.PopupWindow), XtraSerializableProperty, AutoFormatEnable, NotifyParentProperty(true)]
        [Description("")]
        public SchedulerFormVisibility Visibility {
            // Reads and writes the scheduler's OptionsForms, so every settings object under the
            // same container shares one value, and setting it changes the scheduler directly.
            get { return SettingsContainer.Scheduler.OptionsForms.RecurrentAppointmentDeleteFormVisibility; }
            set { SettingsContainer.Scheduler.OptionsForms.RecurrentAppointmentDeleteFormVisibility = value; }
        }
        protected override DialogControl CreateDialogControlForViewModel() {
            return new BootstrapSchedulerRecurrentAppointmentDeleteDialogLayout<TViewModel>(SettingsContainer.Scheduler);
        }
        /// <summary>
        /// BeginUpdate and EndUpdate wrap the copy so it is applied as one update. The early
        /// return, taken when source is not the non-generic delete settings type, still runs
        /// EndUpdate through finally. Copying Visibility writes the source scheduler's value into
        /// this scheduler's OptionsForms.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            BeginUpdate();
            try {
                base.Assign(source);
                var src = source as BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings;
                if (src == null)
                    return;
                Visibility = src.Visibility;
            }
            finally {
                EndUpdate();
            }
        }
    }
    public class BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings : BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings<RecurrentAppointmentDeleteDialogViewModel, RecurrentAppointmentDeleteBootstrapDialogLayoutElementCollection> {
        public BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer)
            : base(settingsContainer, null) {
        }
    }
}
