/*
 * Holds the Bootstrap scheduler's settings for each of its seven dialogs and ties them to the
 * owning scheduler. The constructor builds every dialog settings object and passes itself as the
 * container, so each dialog can reach the scheduler through it. The recurrence settings also
 * receive the appointment dialog settings. Assign copies the base layout settings, then each
 * dialog's settings from another instance of this class. The appointment and inplace-edit settings
 * come from virtual factory methods, so a subclass can supply its own types.
 */
namespace DevExpress.Web.Bootstrap {
    using System.ComponentModel;
    using System.Web.UI;
    using DevExpress.Web.ASPxScheduler;
    using DevExpress.Web.Bootstrap.Internal;

    public class BootstrapSchedulerDialogsSettings : ASPxSchedulerDialogLayoutSettings {
        /// <summary>
        /// Each dialog property persists its contents as an inner property in markup. The setters
        /// are private, so only this class replaces the objects; Assign changes them in place.
        /// </summary>
        [NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), AutoFormatEnable]
        public virtual BootstrapSchedulerAppointmentInplaceEditDialogSettings AppointmentInplaceDialog { get; private set; }

        [NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), AutoFormatEnable]
        public BootstrapSchedulerAppointmentDialogSettings AppointmentDialog { get; private set; }

        [NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), AutoFormatEnable]
        public BootstrapSchedulerRecurrenceDialogSettings RecurrenceDialog { get; private set; }

        [NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), AutoFormatEnable]
        public BootstrapSchedulerReminderDialogSettings ReminderDialog { get; private set; }

        [NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), AutoFormatEnable]
        public BootstrapSchedulerGotoDateDialogSettings GotoDateDialog { get; private set; }

        [NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), AutoFormatEnable]
        public BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings RecurrentAppointmentDeleteDialog { get; private set; }

        [NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), AutoFormatEnable]
        public BootstrapSchedulerRecurrentAppointmentEditDialogSettings RecurrentAppointmentEditDialog { get; private set; }

        /// <summary>
        /// Kept so that dialog settings can reach the scheduler's own options through their
        /// container. The delete dialog's Visibility, for example, reads and writes through it.
        /// </summary>
        protected internal BootstrapScheduler Scheduler { get; private set; }

        public BootstrapSchedulerDialogsSettings(BootstrapScheduler scheduler)
            : base(scheduler) {
            Scheduler = scheduler;
            // The appointment dialog settings must be built first because the recurrence settings
            // on the next line take them as an argument. With the order swapped, that argument
            // would still be null.
            AppointmentDialog = CreateAppointmentDialogSettings();
            RecurrenceDialog = new BootstrapSchedulerRecurrenceDialogSettings(this, AppointmentDialog);
            ReminderDialog = new BootstrapSchedulerReminderDialogSettings(this);
            GotoDateDialog = new BootstrapSchedulerGotoDateDialogSettings(this);
            RecurrentAppointmentDeleteDialog = new BootstrapSchedulerRecurrentAppointmentDeleteDialogSettings(this);
            RecurrentAppointmentEditDialog = new BootstrapSchedulerRecurrentAppointmentEditDialogSettings(this);
            // Both factory methods are virtual and are called during construction. An override
            // therefore runs before a derived class's constructor body and must not depend on that
            // class's fields.
            AppointmentInplaceDialog = CreateAppointmentInplaceDialog();
        }
        /// <summary>
        /// Copies the base settings first. Only when source is also a
        /// BootstrapSchedulerDialogsSettings are the seven dialog settings copied into the existing
        /// objects; any other PropertiesBase gets just the base copy. Scheduler is never copied.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            var src = source as BootstrapSchedulerDialogsSettings;
            if (src != null) {
                AppointmentInplaceDialog.Assign(src.AppointmentInplaceDialog);
                AppointmentDialog.Assign(src.AppointmentDialog);
                GotoDateDialog.Assign(src.GotoDateDialog);
                RecurrenceDialog.Assign(src.RecurrenceDialog);
                RecurrentAppointmentDeleteDialog.Assign(src.RecurrentAppointmentDeleteDialog);
                RecurrentAppointmentEditDialog.Assign(src.RecurrentAppointmentEditDialog);
                ReminderDialog.Assign(src.ReminderDialog);
            }
        }
        protected virtual BootstrapSchedulerAppointmentDialogSettings CreateAppointmentDialogSettings() {
            return new BootstrapSchedulerAppointmentDialogSettings(this);
        }
        protected virtual BootstrapSchedulerAppointmentInplaceEditDialogSettings CreateAppointmentInplaceDialog() {
            return new BootstrapSchedulerAppointmentInplaceEditDialogSettings(this);
        }
    }
}
