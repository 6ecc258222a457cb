/*
 * Dialog view models for the daily, weekly and monthly recurrence pages. Each Load fills its
 * properties from the appointment controller through the base class getters, and each Save writes
 * them back onto an IRecurrenceInfo. The Range and Description attributes declare allowed values
 * and help text. SchedulerDialogFieldViewSettings picks editors, captions and help text placement.
 * Weekly and monthly Load also register the items their list editors offer before reading values.
 */
using System;
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Mouse;
using DevExpress.XtraScheduler.Native;
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	using System.ComponentModel;
	using System.ComponentModel.DataAnnotations;
	using DevExpress.Web;
	using DevExpress.Web.ASPxScheduler.Internal;
	using DevExpress.XtraScheduler.Localization;
	/// <summary>
	/// Keeps the base GetTypeViewModel result of Daily, so for a new appointment GetWeekDays yields
	/// EveryDay and IsEveryWeekDay starts false.
	/// </summary>
	public class DailyRecurrenceViewModel : RecurrenceViewModelBase<DailyRecurrenceViewModel> {
		[Description("Specifies whether the appointment recurs every day of the week or every number of days.")]
		public bool IsEveryWeekDay { get; set; }
		[Range(1, Int32.MaxValue), Description("Gets or sets a value specifying the frequency (in days) with which the corresponding appointment reccurs.")]
		[SchedulerDialogFieldViewSettings(HelpTextStringId = ASPxSchedulerStringId.Caption_Days, ShowHelpTextInsideEditor = true)]
		public int Periodicity { get; set; }
		public override void Load(AppointmentFormController appointmentController) {
			// The checkbox is set only when the stored weekday set is work days.
			IsEveryWeekDay = GetWeekDays(appointmentController) == XtraScheduler.WeekDays.WorkDays;
			// Periodicity is 1 when no pattern is being edited.
			Periodicity = GetPeriodicity(appointmentController);
		}
		/// <summary>
		/// A false IsEveryWeekDay maps to EveryDay, so a daily pattern saved here stores either all
		/// days or work days. Any other loaded weekday set is replaced with EveryDay on save.
		/// </summary>
		public override void Save(XtraScheduler.IRecurrenceInfo recurrenceInfo) {
			recurrenceInfo.WeekDays = IsEveryWeekDay ? DevExpress.XtraScheduler.WeekDays.WorkDays : DevExpress.XtraScheduler.WeekDays.EveryDay;
			recurrenceInfo.Periodicity = Periodicity;
		}
	}
	/// <summary>
	/// Reports RecurrenceType.Weekly, so for a new appointment GetWeekDays falls through to the
	/// start date's weekday instead of EveryDay.
	/// </summary>
	public class WeeklyRecurrenceViewModel : RecurrenceViewModelBase<WeeklyRecurrenceViewModel> {
		[Description("Gets or sets a value specifying the frequency (in weeks) with which the corresponding appointment reccurs.")]
		[SchedulerDialogFieldViewSettings(CaptionStringId = ASPxSchedulerStringId.Caption_RecurEvery, HelpTextStringId = ASPxSchedulerStringId.Caption_WeeksOn)]
		[Range(1, 99)]
		public int Periodicity { get; set; }
		[SchedulerDialogFieldViewSettings(EditorType = DialogFieldEditorType.CheckColumEditor)]
		[Description("Gets or sets the day/days in a week on which the appointment occurs.")]
		public XtraScheduler.WeekDays WeekDays { get; set; }
		public override void Load(AppointmentFormController appointmentController) {
			// Lays out the day checkboxes four per row.
			PrepareControlFor<WeekDays, ASPxCheckBoxList>(m => m.WeekDays,
				cbl => cbl.RepeatColumns = 4
			);
			// One item per day, abbreviated in the current UI culture and ordered from the
			// system's first day of week, each carrying its single-day WeekDays flag as its value.
			SetDataItemsFor<WeekDays>(m => m.WeekDays, addDataItemDelegate => {
				System.Globalization.DateTimeFormatInfo opt = XtraScheduler.Native.DateTimeFormatHelper.CurrentUIDateTimeFormat;
				foreach(DayOfWeek dayOfWeek in XtraScheduler.Native.DateTimeHelper.GetWeekDays(XtraScheduler.Native.DateTimeHelper.ConvertFirstDayOfWeek(FirstDayOfWeek.System))) {
					addDataItemDelegate(opt.GetAbbreviatedDayName(dayOfWeek), XtraScheduler.Native.DateTimeHelper.ToWeekDays(dayOfWeek));
				}
			});
			// For a new appointment, Periodicity is 1 and WeekDays holds only the start date's
			// weekday.
			Periodicity = GetPeriodicity(appointmentController);
			WeekDays = GetWeekDays(appointmentController);
		}
		public override void Save(XtraScheduler.IRecurrenceInfo recurrenceInfo) {
			recurrenceInfo.Periodicity = Periodicity;
			recurrenceInfo.WeekDays = WeekDays;
		}
		protected internal override RecurrenceType GetTypeViewModel() {
			return RecurrenceType.Weekly;
		}
	}
	/// <summary>
	/// Holds both monthly variants at once: a day number, or a week-of-month plus weekday choice,
	/// each with its own periodicity. IsEveryWeekDay picks which variant Save uses.
	/// </summary>
	public class MonthlyRecurrenceViewModel : RecurrenceViewModelBase<MonthlyRecurrenceViewModel> {
		[Description("Specifies whether the appointment recurs every given day of the month or every given weekday in the month.")]
		public bool IsEveryWeekDay { get; set; }
		[Range(1, 31), Description("Gets or sets the ordinal number of a day within a defined month.")]
		public int DayNumber { get; set; }
		[Description("Gets or sets the number of months between occurrences.")]
		[SchedulerDialogFieldViewSettings(CaptionStringId = ASPxSchedulerStringId.Caption_OfEvery,
			HelpTextStringId = ASPxSchedulerStringId.Caption_Months, ShowHelpTextInsideEditor = true)]
		[Range(1, 99)]
		public int PeriodicityForDayNumber { get; set; }
		[SchedulerDialogFieldViewSettings(EditorType=DialogFieldEditorType.ComboBoxEdit)]
		[Description("Gets or sets the number of the week in a month when an appointment is scheduled.")]
		public int WeekOfMonth { get; set; }
		[SchedulerDialogFieldViewSettings(EditorType=DialogFieldEditorType.ComboBoxEdit)]
		[Description("Gets or sets the week day or a specific group of week days that are selected in the editor.")]
		public XtraScheduler.WeekDays WeekDays { get; set; }
		[Description("Gets or sets the number of months between occurrences.")]
		[SchedulerDialogFieldViewSettings(CaptionStringId = ASPxSchedulerStringId.Caption_OfEvery,
			HelpTextStringId = ASPxSchedulerStringId.Caption_Months, ShowHelpTextInsideEditor = true)]
		[Range(1, 99)]
		public int PeriodicityForWeekDay { get; set; }
		public override void Load(AppointmentFormController appointmentController) {
			// Combo items list the three composite choices first, then single days in the order
			// written here, each labelled by GetDayName.
			SetDataItemsFor<WeekDays>(m => m.WeekDays, addDataItemDelegate => {
				addDataItemDelegate(GetDayName(WeekDays.EveryDay), WeekDays.EveryDay);
				addDataItemDelegate(GetDayName(WeekDays.WorkDays), WeekDays.WorkDays);
				addDataItemDelegate(GetDayName(WeekDays.WeekendDays), WeekDays.WeekendDays);
				addDataItemDelegate(GetDayName(WeekDays.Friday), WeekDays.Friday);
				addDataItemDelegate(GetDayName(WeekDays.Monday), WeekDays.Monday);
				addDataItemDelegate(GetDayName(WeekDays.Saturday), WeekDays.Saturday);
				addDataItemDelegate(GetDayName(WeekDays.Sunday), WeekDays.Sunday);
				addDataItemDelegate(GetDayName(WeekDays.Thursday), WeekDays.Thursday);
				addDataItemDelegate(GetDayName(WeekDays.Tuesday), WeekDays.Tuesday);
				addDataItemDelegate(GetDayName(WeekDays.Wednesday), WeekDays.Wednesday);
			});
			// Save casts these item values straight to WeekOfMonth, so 1 to 5 must equal the
			// enum's values, with 5 standing for Last.
			SetDataItemsFor<int>(m => m.WeekOfMonth, addDataItemDelegate => {
				addDataItemDelegate(XtraScheduler.Localization.SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonth_First), 1);
				addDataItemDelegate(XtraScheduler.Localization.SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonth_Second), 2);
				addDataItemDelegate(XtraScheduler.Localization.SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonth_Third), 3);
				addDataItemDelegate(XtraScheduler.Localization.SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonth_Fourth), 4);
				addDataItemDelegate(XtraScheduler.Localization.SchedulerLocalizer.GetString(SchedulerStringId.WeekOfMonth_Last), 5);
			});
			// Without a pattern, GetWeekOfMonth returns First, never None. A new appointment
			// therefore opens in week-of-month mode, with DayNumber taken from the start date (a
			// start on the 17th gives 17).
			DevExpress.XtraScheduler.WeekOfMonth weekOfMonthNum = GetWeekOfMonth(appointmentController);
			if(weekOfMonthNum == DevExpress.XtraScheduler.WeekOfMonth.None) {
				IsEveryWeekDay = false;
				// Day-number mode still prefills WeekOfMonth from the start date, so the other
				// mode's editor shows a value derived from it.
				DayNumber = GetDayNumber(appointmentController);
				WeekOfMonth = (int)CalcWeekOfMonth(appointmentController);
			} else {
				IsEveryWeekDay = true;
				WeekOfMonth = (int)weekOfMonthNum;
				DayNumber = GetStartDate(appointmentController).Day;
			}
			// Both periodicity fields get the same stored value, so either mode starts from it.
			PeriodicityForDayNumber = GetPeriodicity(appointmentController);
			PeriodicityForWeekDay = GetPeriodicity(appointmentController);
			WeekDays = GetWeekDays(appointmentController);
		}
		/// <summary>
		/// DayNumber and WeekDays are written in both modes; the mode only chooses the periodicity
		/// and whether WeekOfMonth is None. For example, day-number mode with
		/// PeriodicityForDayNumber 2 stores Periodicity 2 and WeekOfMonth None.
		/// </summary>
		public override void Save(XtraScheduler.IRecurrenceInfo recurrenceInfo) {
			recurrenceInfo.DayNumber = DayNumber;
			recurrenceInfo.WeekDays = WeekDays;
			recurrenceInfo.Periodicity = IsEveryWeekDay ? PeriodicityForWeekDay : PeriodicityForDayNumber; 
			recurrenceInfo.WeekOfMonth = IsEveryWeekDay ? (DevExpress.XtraScheduler.WeekOfMonth)WeekOfMonth : DevExpress.XtraScheduler.WeekOfMonth.None;
		}
		protected internal override RecurrenceType GetTypeViewModel() {
			return RecurrenceType.Monthly;
		}
	}
}
