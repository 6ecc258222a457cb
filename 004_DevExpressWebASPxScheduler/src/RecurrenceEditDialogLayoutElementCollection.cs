/*
 * Layout element collection for the recurrence dialog view model, with no members of its own.
 */
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Localization;

namespace DevExpress.Web.ASPxScheduler {
	public class RecurrenceEditDialogLayoutElementCollection : DialogLayoutElementCollection<RecurrenceEditDialogViewModel> {
	}
}
