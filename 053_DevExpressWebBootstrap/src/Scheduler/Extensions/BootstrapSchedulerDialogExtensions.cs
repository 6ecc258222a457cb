/*
 * Extension methods that add the scheduler's default dialog groups and buttons to a Bootstrap
 * dialog layout element collection. Each method creates its element through the collection and
 * returns it, so callers can adjust it further. The type constraints decide where each method
 * applies. The recurrence, status-info and appointment-edit button groups need an appointment edit
 * view model, and the four reminder buttons need a reminder view model. The plain OK/Cancel group
 * and the single Save, Cancel and Delete buttons work with any dialog view model. Captions come
 * from ASPxSchedulerLocalizer, while the first CreateButton argument is a fixed name.
 */
namespace DevExpress.Web.Bootstrap.Scheduler.Extensions {
    using DevExpress.Web.ASPxScheduler;
    using DevExpress.Web.ASPxScheduler.Dialogs;
    using DevExpress.Web.ASPxScheduler.Localization;
    using DevExpress.Web.Bootstrap;
    using DevExpress.Web.Bootstrap.Internal;

    public static class BootstrapSchedulerDialogExtensions {
        public static BootstrapDialogFieldGroup<T> CreateDefaultRecurrenceGroup<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : AppointmentEditDialogViewModel<T> {
            // The group holds only the IsRecurring field; no recurrence pattern fields are added
            // here.
            return collection.CreateGroup("Recurrence", recurrenceGroup => {
                recurrenceGroup.LayoutElements.CreateField(m => m.IsRecurring);
            });
        }
        public static BootstrapDialogFieldGroup<T> CreateAppointmentEditDefaultButtonsGroup<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : AppointmentEditDialogViewModel<T> {
            // Unlike CreateDefaultButtonsGroup, this sets the group's Name explicitly and adds a
            // Delete button. Its Save button shows the same OK caption as the Ok button there.
            return collection.CreateGroup("ButtonsGroup", g => {
                g.Name = "ButtonsGroup";
                g.LayoutElements.CreateButtonGroup(dialogButtonGroup => {
                    dialogButtonGroup.Buttons.CreateButton("Save", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.AptDialogButonOk));
                    dialogButtonGroup.Buttons.CreateButton("Cancel", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.AptDialogButonCancel));
                    dialogButtonGroup.Buttons.CreateButton("Delete", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.AptDialogButonDelete));
                });
            });
        }
        public static BootstrapDialogFieldGroup<T> CreateDefaultStatusInfoGroup<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : AppointmentEditDialogViewModel<T> {
            return collection.CreateGroup("StatusInfoGroup", g => {
                // The status info control is hosted in a web control container and configured
                // through the callback with ID schedulerStatusInfo and Priority 1.
                g.LayoutElements.CreateWebControlContainer().SetupControl<BootstrapSchedulerStatusInfo>(control => {
                    control.ID = "schedulerStatusInfo";
                    control.Priority = 1;
                });
            });
        }
        public static BootstrapDialogButton CreateDefaultDismissAllButton<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T: ReminderDialogViewModel<T> {
            // DismissAll gets 6 as the first SetColSpan argument, while OpenItem, Dismiss and
            // Snooze get 3, all with 12 as the second.
            return collection.CreateButton("DismissAll", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.ReminderFormButtonDismissAll), btn => {
                btn.SetColSpan(6, 12);
            });
        }
        public static BootstrapDialogButton CreateDefaultOpenItemButton<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : ReminderDialogViewModel<T> {
            return collection.CreateButton("OpenItem", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.ReminderFormButtonOpenItem), btn => {
                btn.SetColSpan(3, 12);
            });
        }
        public static BootstrapDialogButton CreateDefaultDismissButton<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : ReminderDialogViewModel<T> {
            return collection.CreateButton("Dismiss", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.ReminderFormButtonDismiss), btn => {
                // Dismiss and Snooze also get a 100 percent width; OpenItem and DismissAll leave
                // Width unset.
                btn.SetColSpan(3, 12);
                btn.Width = System.Web.UI.WebControls.Unit.Percentage(100);
            });
        }
        public static BootstrapDialogButton CreateDefaultSnoozeButton<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : ReminderDialogViewModel<T> {
            return collection.CreateButton("Snooze", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.ReminderFormButtonSnooze), btn => {
                btn.SetColSpan(3, 12);
                btn.Width = System.Web.UI.WebControls.Unit.Percentage(100);
            });
        }
        public static BootstrapDialogFieldGroup<T> CreateDefaultButtonsGroup<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : DialogViewModelBase<T> {
            // This group's Ok button is named differently from the Save button in
            // CreateAppointmentEditDefaultButtonsGroup, though both show the OK caption, and no
            // Delete button is added.
            return collection.CreateGroup("ButtonsGroup", buttonsGroup => {
                buttonsGroup.LayoutElements.CreateButtonGroup(dialogButtonGroup => {
                    dialogButtonGroup.Buttons.CreateButton("Ok", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.AptDialogButonOk));
                    dialogButtonGroup.Buttons.CreateButton("Cancel", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.AptDialogButonCancel));
                });
            });
        }
        /// <summary>
        /// The single-button helpers reuse the appointment edit group's names Save, Cancel and
        /// Delete, so the same buttons can be built outside a group.
        /// </summary>
        public static BootstrapDialogButton CreateDefaultSaveButton<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : DialogViewModelBase<T> {
            return collection.CreateButton("Save", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.AptDialogButonOk));
        }
        public static BootstrapDialogButton CreateDefaultCancelButton<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : DialogViewModelBase<T> {
            return collection.CreateButton("Cancel", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.AptDialogButonCancel));
        }
        public static BootstrapDialogButton CreateDefaultDeleteButton<T>(this BootstrapDialogLayoutElementCollection<T> collection)
            where T : DialogViewModelBase<T> {
            return collection.CreateButton("Delete", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.AptDialogButonDelete));
        }
    }
}
