/*
 * Default reminder dialog layout on a three-column grid. The element collection adds factory
 * methods for the four reminder buttons, each with a fixed id, a localized caption and a
 * percentage width. The settings first place the subject, start time and reminder picker as
 * full-width rows. Then come the dismiss-all, open-item and dismiss buttons, then the snooze
 * caption, the snooze interval and the snooze button.
 */
using DevExpress.Web.ASPxScheduler.Dialogs;
using System.Web.UI.WebControls;
using static DevExpress.Web.ASPxScheduler.Localization.ASPxSchedulerLocalizer;

namespace DevExpress.Web.ASPxScheduler {
	public class ReminderDialogLayoutElementCollection : DialogLayoutElementCollection<ReminderDialogViewModel> {
		public DialogButton CreateDefaultDismissAllButton() {
			return CreateButton("DismissAll", GetString(Localization.ASPxSchedulerStringId.Form_ButtonDismissAll), btn => btn.Width = Unit.Percentage(38));
		}
		public DialogButton CreateDefaultOpenItemButton() {
			return CreateButton("OpenItem", GetString(Localization.ASPxSchedulerStringId.Form_ButtonOpenItem), btn => btn.Width = Unit.Percentage(38));
		}
		public DialogButton CreateDefaultDismissButton() {
			return CreateButton("Dismiss", GetString(Localization.ASPxSchedulerStringId.Form_ButtonDismiss), btn => btn.Width = Unit.Percentage(23));
		}
		public DialogButton CreateDefaultSnoozeButton() {
			return CreateButton("Snooze", GetString(Localization.ASPxSchedulerStringId.Form_ButtonSnooze), btn => btn.Width = Unit.Percentage(23));
		}
	}
	public class ReminderDialogLayoutSettings : DialogLayoutSettings<ReminderDialogViewModel, ReminderDialogLayoutElementCollection> {
		public ReminderDialogLayoutSettings(ASPxSchedulerDialogLayoutSettings settingContainer) 
			: base(null) {
			ColCount = 3;
		}
		protected override void PopulateDefaultLayoutElements(ReminderDialogLayoutElementCollection result) {
			// SingleColumnOrder 1 to 3 keeps the subject, start time and reminder list first when
			// the layout collapses to a single column.
			result.CreateField(m => m.Subject, f => {
				f.ColSpan = 3;
				f.SingleColumnOrder = 1;
			});
			result.CreateField(m => m.StartTime, f => {
				f.ColSpan = 3;
				f.SingleColumnOrder = 2;
			});
			result.CreateField(m => m.ReminderId, f => {
				f.ColSpan = 3;
				f.SingleColumnOrder = 3;
			});
			result.CreateDefaultDismissAllButton();
			result.CreateDefaultOpenItemButton();
			result.CreateDefaultDismissButton();
			// The caption and the interval each span two of the three columns, and the snooze
			// button created last follows the interval.
			result.CreateField(m => m.SnoozeTimeSpanCaption, f => {
				f.ColSpan = 2;
				f.Width = Unit.Percentage(76);
			});
			result.CreateField(m => m.SnoozeTimeSpan, f => {
				f.ColSpan = 2;
				f.Width = Unit.Percentage(76);
			});
			result.CreateDefaultSnoozeButton();
		}
	}
}
