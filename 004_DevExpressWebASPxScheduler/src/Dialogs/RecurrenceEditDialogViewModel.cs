/*
 * Builds the recurrence part of the appointment dialog. The generic view model holds the type,
 * range, end date and occurrence count and exposes one nested view model per recurrence type, and
 * YearlyRecurrenceViewModel holds the yearly pattern fields. Load fills the combo-box items,
 * copies values from the AppointmentFormController and loads every nested model, so each panel has
 * values whichever type is shown. Save writes the common fields to an IRecurrenceInfo and then
 * delegates to the one nested model that matches the chosen type. SetDialogElementStateConditions
 * ties each nested panel's visibility to RecurrenceType.
 */
using System;
using System.ComponentModel;
using System.Linq.Expressions;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.Web.ASPxScheduler.Settings;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Localization;
using DevExpress.XtraScheduler.Native;
using Range = System.ComponentModel.DataAnnotations.RangeAttribute;

namespace DevExpress.Web.ASPxScheduler.Dialogs {
	/// <summary>
	/// IsEveryWeekDay chooses between two yearly modes. When false, the mode is a fixed date built
	/// from DayNumber and MonthForDayNumber. When true, it is a weekday in a given week, built from
	/// WeekDays, WeekOfMonth and MonthForWeekDay.
	/// </summary>
	public class YearlyRecurrenceViewModel : RecurrenceViewModelBase<YearlyRecurrenceViewModel> {
		public YearlyRecurrenceViewModel() {
		}
		[DescriptionAttribute("Specifies whether the appointment recurs every given date or every given weekday of the specified month.")]
		public bool IsEveryWeekDay { get; set; }
		[DescriptionAttribute("Gets or sets the month's number when the appointment recurs every given date.")]
		[SchedulerDialogFieldViewSettings(EditorType = DialogFieldEditorType.ComboBox)]
		public int MonthForDayNumber { get; set; }
		
		[DescriptionAttribute("Gets or sets the ordinal number of a day within a defined month.")]
		[Range(1, 31)]
		public int DayNumber { get; set; }
		[DescriptionAttribute("Gets or sets the number of the week in a month when an appointment is scheduled.")]
		[SchedulerDialogFieldViewSettings(EditorType = DialogFieldEditorType.ComboBox)]
		public int WeekOfMonth { get; set; }
		[DescriptionAttribute("Gets or sets the week day or a specific group of week days that are selected in the editor.")]
		[SchedulerDialogFieldViewSettings(EditorType = DialogFieldEditorType.ComboBox)]
		public WeekDays WeekDays { get; set; }
		[SchedulerDialogFieldViewSettings(CaptionStringId = ASPxSchedulerStringId.Caption_Of, EditorType = DialogFieldEditorType.ComboBox)]
		[DescriptionAttribute("Gets or sets the month's number when the appointment recurs every given weekday of the specified month.")]
		public int MonthForWeekDay { get; set; }

		public override void Load(AppointmentFormController appointmentController) {
			// Both month combos get the same localized month list, and each item's value is cast
			// to int and used as the month number.
			SetDataItemsFor<int>(m => m.MonthForDayNumber, delegate(AddDataItemMethod<int> addDataItemDelegate) {
				foreach (ListEditItem item in ASPxSchedulerLocalizer.GetMonthsItems()) {
					addDataItemDelegate(item.Text, (int)item.Value);
				}
			});
			SetDataItemsFor<int>(m => m.MonthForWeekDay, delegate(AddDataItemMethod<int> addDataItemDelegate) {
				foreach (ListEditItem item in ASPxSchedulerLocalizer.GetMonthsItems()) {
					addDataItemDelegate(item.Text, (int)item.Value);
				}
			});
			SetDataItemsFor<int>(m => m.WeekOfMonth, delegate(AddDataItemMethod<int> addDataItemDelegate) {
				// These integers are cast to the WeekOfMonth enum in Save, so they must keep
				// matching that enum's numbering; 5 is captioned as the last week.
				addDataItemDelegate(SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonthFirst), 1);
				addDataItemDelegate(SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonthSecond), 2);
				addDataItemDelegate(SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonthThird), 3);
				addDataItemDelegate(SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonthFourth), 4);
				addDataItemDelegate(SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonthLast), 5);
			});
			SetDataItemsFor<WeekDays>(m => m.WeekDays, delegate(AddDataItemMethod<WeekDays> addDataItemDelegate) {
				// Day groups come first in the list, followed by the single days.
				addDataItemDelegate(GetDayName(WeekDays.WorkDays), WeekDays.WorkDays);
				addDataItemDelegate(GetDayName(WeekDays.WeekendDays),  WeekDays.WeekendDays);
				addDataItemDelegate(GetDayName(WeekDays.EveryDay), WeekDays.EveryDay);
				addDataItemDelegate(GetDayName(WeekDays.Saturday), WeekDays.Saturday);
				addDataItemDelegate(GetDayName(WeekDays.Monday),   WeekDays.Monday);
				addDataItemDelegate(GetDayName(WeekDays.Sunday),   WeekDays.Sunday);
				addDataItemDelegate(GetDayName(WeekDays.Tuesday),  WeekDays.Tuesday);
				addDataItemDelegate(GetDayName(WeekDays.Friday),   WeekDays.Friday);
				addDataItemDelegate(GetDayName(WeekDays.Wednesday),WeekDays.Wednesday);
				addDataItemDelegate(GetDayName(WeekDays.Thursday), WeekDays.Thursday);
			});
			// Both month fields start from the same month, so either mode shows it.
			this.MonthForDayNumber = GetMonth(appointmentController);
			this.MonthForWeekDay = GetMonth(appointmentController);
			this.WeekDays = GetWeekDays(appointmentController);
			this.DayNumber = GetDayNumber(appointmentController);
			this.IsEveryWeekDay = true;
			// A pattern with no week of month is in fixed-date mode. WeekOfMonth is still filled
			// from CalcWeekOfMonth, so switching to weekday mode shows a computed week rather than
			// none.
			if (GetWeekOfMonth(appointmentController) == global::DevExpress.XtraScheduler.WeekOfMonth.None) {
				this.IsEveryWeekDay = false;
				this.WeekOfMonth = (int)CalcWeekOfMonth(appointmentController);
			}
			else {
				this.WeekOfMonth = (int)GetWeekOfMonth(appointmentController);
			}
		}
		/// <summary>
		/// DayNumber and WeekDays are written in both modes, while Month is taken from the active
		/// mode's field. For example, with IsEveryWeekDay false, MonthForDayNumber 3 and DayNumber
		/// 15, the result is Month 3, DayNumber 15 and WeekOfMonth 0.
		/// </summary>
		public override void Save(IRecurrenceInfo recurrenceInfo) {
			recurrenceInfo.DayNumber = DayNumber;
			recurrenceInfo.Month = IsEveryWeekDay ? MonthForWeekDay : MonthForDayNumber;
			recurrenceInfo.WeekDays = WeekDays;
			recurrenceInfo.WeekOfMonth = (WeekOfMonth)(IsEveryWeekDay ? WeekOfMonth : 0);
		}
		protected internal override RecurrenceType GetTypeViewModel() {
			return RecurrenceType.Yearly;
		}
	}
}
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	/// <summary>
	/// Holds the recurrence fields that do not depend on the type. Each nested view model property
	/// is obtained through GetNestedViewModel with an expression that names that same property.
	/// </summary>
	public class RecurrenceEditDialogViewModel<T> : RecurrenceViewModelBase<RecurrenceEditDialogViewModel<T>> where T : RecurrenceEditDialogViewModel<T> {

		[DescriptionAttribute("")]
		[SchedulerDialogFieldViewSettings(EditorType = DialogFieldEditorType.ComboBox, CaptionStringId = ASPxSchedulerStringId.Form_Recurrence)]
		public RecurrenceType RecurrenceType { get; set; }
		
		[DescriptionAttribute("")]
		public RecurrenceRange RecurrenceRange { get; set; }
		[DescriptionAttribute("")]
		public DateTime EndDate { get; set; }
		[SchedulerDialogFieldViewSettings(HelpTextStringId = ASPxSchedulerStringId.Caption_Occurrences, ShowHelpTextInsideEditor = true)]
		[DescriptionAttribute("")]
		[System.ComponentModel.DataAnnotations.Range(1, 0x7fffffff)]
		public int OccurrenceCount { get; set; }
		
		[DescriptionAttribute("")]
		public DailyRecurrenceViewModel DailyRecurrence { get { return GetNestedViewModel<DailyRecurrenceViewModel>(() => DailyRecurrence); } }

		[DescriptionAttribute("")]
		public WeeklyRecurrenceViewModel WeeklyRecurrence { get { return GetNestedViewModel<WeeklyRecurrenceViewModel>(() => WeeklyRecurrence); } }

		[DescriptionAttribute("")]
		public MonthlyRecurrenceViewModel MonthlyRecurrence { get { return GetNestedViewModel<MonthlyRecurrenceViewModel>(() => MonthlyRecurrence); } }
		[DescriptionAttribute("")]
		public YearlyRecurrenceViewModel YearlyRecurrence { get { return GetNestedViewModel<YearlyRecurrenceViewModel>(() => YearlyRecurrence); } }

		/// <summary>
		/// Each nested panel's visibility is conditioned on RecurrenceType holding the matching
		/// value, so only the panel for the selected type is tied to being shown.
		/// </summary>
		public override void SetDialogElementStateConditions() {
			SetItemVisibilityCondition<YearlyRecurrenceViewModel, RecurrenceType>(m => m.YearlyRecurrence, m => m.RecurrenceType, RecurrenceType.Yearly);
			SetItemVisibilityCondition<WeeklyRecurrenceViewModel, RecurrenceType>(m => m.WeeklyRecurrence, m => m.RecurrenceType, RecurrenceType.Weekly);
			SetItemVisibilityCondition<MonthlyRecurrenceViewModel, RecurrenceType>(m => m.MonthlyRecurrence, m => m.RecurrenceType, RecurrenceType.Monthly);
			SetItemVisibilityCondition<DailyRecurrenceViewModel, RecurrenceType>(m => m.DailyRecurrence, m => m.RecurrenceType, RecurrenceType.Daily);
		}
		public override void Load(AppointmentFormController appointmentController) {
			// Switches the end-date calendar's fast navigation to popup display.
			PrepareControlFor<DateTime, ASPxDateEdit>(m => m.EndDate, delegate(ASPxDateEdit control) {
				control.CalendarProperties.FastNavProperties.DisplayMode = FastNavigationDisplayMode.Popup;
			});
			SetDataItemsFor<RecurrenceType>(m => m.RecurrenceType, delegate(AddDataItemMethod<RecurrenceType> addDataItemDelegate) {
				addDataItemDelegate(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_RecurrenceType_Daily), RecurrenceType.Daily);
				addDataItemDelegate(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_RecurrenceType_Weekly), RecurrenceType.Weekly);
				addDataItemDelegate(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_RecurrenceType_Monthly), RecurrenceType.Monthly);
				addDataItemDelegate(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_RecurrenceType_Yearly), RecurrenceType.Yearly);				
			});
			// With no edited pattern, the count defaults to 10 and the range to NoEndDate;
			// otherwise both come from the pattern's RecurrenceInfo.
			this.OccurrenceCount = appointmentController.EditedPattern != null ? appointmentController.EditedPattern.RecurrenceInfo.OccurrenceCount : 10;
			this.RecurrenceType = GetRecurrenceType(appointmentController);
			this.RecurrenceRange = appointmentController.EditedPattern != null ? appointmentController.EditedPattern.RecurrenceInfo.Range : RecurrenceRange.NoEndDate;
			this.EndDate = GetEndDate(appointmentController);
			// All four nested models are loaded, not just the one for the current type, so
			// switching type in the dialog finds prefilled fields.
			DailyRecurrence.Load(appointmentController);
			WeeklyRecurrence.Load(appointmentController);
			MonthlyRecurrence.Load(appointmentController);
			YearlyRecurrence.Load(appointmentController);
		}
		public override void Save(IRecurrenceInfo recurrenceInfo) {
			recurrenceInfo.Type = RecurrenceType;
			recurrenceInfo.Range = RecurrenceRange;
			// Only the field that matches the range is written. For example, range OccurrenceCount
			// with a count of 5 sets OccurrenceCount to 5 and leaves End unchanged, and NoEndDate
			// writes neither field.
			if (RecurrenceRange == RecurrenceRange.OccurrenceCount) {
				recurrenceInfo.OccurrenceCount = OccurrenceCount;
			}
			if (RecurrenceRange == RecurrenceRange.EndByDate) {
				recurrenceInfo.End = EndDate;
			}
			// The switch reads the type that was just assigned; a type with no case here gets no
			// pattern-specific fields written.
			switch (recurrenceInfo.Type) {
				case RecurrenceType.Daily:
					DailyRecurrence.Save(recurrenceInfo);
					break;
				case RecurrenceType.Weekly:
					WeeklyRecurrence.Save(recurrenceInfo);
					break;
				case RecurrenceType.Monthly:
					MonthlyRecurrence.Save(recurrenceInfo);
					break;
				case RecurrenceType.Yearly:
					YearlyRecurrence.Save(recurrenceInfo);
					break;
			}
		}
	}
}
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	/// <summary>
	/// Closes the generic type over itself, so callers can use the dialog view model without
	/// supplying a type argument.
	/// </summary>
	public class RecurrenceEditDialogViewModel : RecurrenceEditDialogViewModel<RecurrenceEditDialogViewModel> {
	}
}
