/*
 * Defines settings for the Bootstrap scheduler's reminder dialog and the layout control that
 * renders it. A generic class takes the view model and layout element types, and a non-generic
 * class fixes the defaults. UseViewModel swaps in settings for another view model. Unlike the
 * delete dialog settings, these keep no visibility and no Assign override of their own. The layout
 * class subclasses the scheduler's reminder layout, adds Bootstrap CSS classes and points back at
 * the scheduler's reminder dialog settings.
 */
namespace DevExpress.Web.Bootstrap {
    using System;
    using System.Web.UI.WebControls;
    using DevExpress.Utils.Serializing;
    using DevExpress.Web.ASPxScheduler;
    using DevExpress.Web.ASPxScheduler.Dialogs;
    using DevExpress.Web.ASPxScheduler.Internal;
    using DevExpress.Web.ASPxScheduler.Localization;
    using DevExpress.Web.Bootstrap.Internal;
    using DevExpress.Web.Internal.LayoutBuilder;

    public class ReminderBootstrapDialogLayoutElementCollection: BootstrapDialogLayoutElementCollection<ReminderDialogViewModel> {
        public ReminderBootstrapDialogLayoutElementCollection() {
        }
    }
    public class BootstrapSchedulerReminderDialogSettings<TViewModel, TLayoutElements> : BootstrapSchedulerDialogSettings<TViewModel, TLayoutElements>
        where TViewModel : ReminderDialogViewModel<TViewModel>
        where TLayoutElements : BootstrapDialogLayoutElementCollection<TViewModel>, new() {
        private static Action<BootstrapDialogField<TViewModel>> defaultFieldLayout = f => {
            f.SetColSpan(9, 12);
        };

        public BootstrapSchedulerReminderDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer, Func<TViewModel> create)
            : base(settingsContainer, create) {
        }
        /// <summary>
        /// This overload requires a public parameterless constructor on T, and each view model is
        /// then made with new T() through the overload below.
        /// </summary>
        public BootstrapSchedulerReminderDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>()
            where T : ReminderDialogViewModel<T>, new() {
            return UseViewModel<T>(() => new T());
        }
        /// <summary>
        /// Creates settings bound to the same container and records them as CurrentSettings before
        /// returning them, so later layout setup must go to the returned object.
        /// </summary>
        public BootstrapSchedulerReminderDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>(Func<T> create)
            where T : ReminderDialogViewModel<T> {
            var settings = new BootstrapSchedulerReminderDialogSettings<T, BootstrapDialogLayoutElementCollection<T>>(SettingsContainer, create);
            CurrentSettings = settings;
            return settings;
        }
        /// <summary>
        /// Builds the layout control for the view model type this instance was created with. The
        /// layout receives the scheduler, not these settings.
        /// </summary>
        protected override DialogControl CreateDialogControlForViewModel() {
            return new BootstrapSchedulerReminderDialogLayout<TViewModel>(SettingsContainer.Scheduler);
        }
    }
    public class BootstrapSchedulerReminderDialogSettings : BootstrapSchedulerReminderDialogSettings<ReminderDialogViewModel, ReminderBootstrapDialogLayoutElementCollection> {
        public BootstrapSchedulerReminderDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer)
            : base(settingsContainer, null) {
        }
    }
}
namespace DevExpress.Web.Bootstrap.Internal {
    using System;
    using DevExpress.Web.ASPxScheduler;
    using DevExpress.Web.ASPxScheduler.Dialogs;
    using DevExpress.Web.Internal;
    using DevExpress.Web.Internal.LayoutBuilder;

    public class BootstrapSchedulerReminderDialogLayout<TViewModel> : ReminderDialogLayout<TViewModel>, ISimpleRenderControl where TViewModel : ReminderDialogViewModel<TViewModel> {
        protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)base.Scheduler; } }
        public BootstrapSchedulerReminderDialogLayout(BootstrapScheduler control)
            : base(control) {
        }
        protected override string DialogCssClass { get { return "dxbs-dialog-reminder"; } }
        protected override string DialogContainerCssClass { get { return "dxbs-dialog"; } }
        /// <summary>
        /// The settings are looked up through the scheduler's OptionsDialogs.ReminderDialog
        /// property each time rather than handed to the layout when it is built.
        /// </summary>
        protected override IDialogLayoutSettings GetLayoutSettings() {
            return Scheduler.OptionsDialogs.ReminderDialog;
        }
    }
}
