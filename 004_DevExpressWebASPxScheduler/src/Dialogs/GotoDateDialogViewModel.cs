/*
 * Supplies the go-to-date dialog's data from the scheduler: the title, the start date of the
 * current selection in client time, and a choice list of the enabled views, with the active view
 * preselected.
 */
using System;
using System.ComponentModel;
using System.Text;
using System.Web;
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler.Localization;
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	public abstract class GotoDateDialogViewModel<T> : DialogViewModel<T>, IGotoDateDialogViewModel
		where T : GotoDateDialogViewModel<T> {
		[SchedulerDialogFieldViewSettings(CaptionStringId = ASPxSchedulerStringId.Form_Date, EditorType = DialogFieldEditorType.CalendarPopup)]
		[Description("")]
		public virtual DateTime Date { get; set; }
		[Description(""), SchedulerDialogFieldViewSettings(CaptionStringId = ASPxSchedulerStringId.Form_ShowIn, EditorType = DialogFieldEditorType.ComboBox)]
		public virtual int ViewType { get; set; }
		public override void Load(ASPxScheduler control) {
			DialogTitle = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_GotoDate);
			// The selection start is converted to the client's time zone before .Date drops the
			// time, so a start of 14:30 client time becomes midnight of that same client day.
			Date = control.InnerControl.TimeZoneHelper.ToClientTime(control.Selection.Interval.Start).Date;
			// Only enabled views are offered, each under its display name with its view type as an
			// int value, and that value is what ViewType holds.
			SetDataItemsFor(m => m.ViewType,
				(addDataItemDelegate) => {
					var views = control.Views;
					for (int i = 0; i < views.Count; i++) {
						var view = views[i].InnerView;
						if (!view.Enabled)
							continue;
						addDataItemDelegate(view.DisplayName, (int)view.Type);
					}
				});
			ViewType = (int)control.ActiveViewType;
		}
	}
	public class GotoDateDialogViewModel : GotoDateDialogViewModel<GotoDateDialogViewModel> { }
}
