/*
 * Builds the default layout of the recurrence section in the scheduler's appointment dialog, and
 * routes that section's view model through the appointment dialog's settings instead of storing
 * its own. The constructor keeps the settings container, and the ViewModel property reads and
 * writes the RecurrenceViewModel held by that container's appointment dialog view model.
 * PopulateDefaultLayoutElements fills the given collection with two top-level groups. The first
 * holds the recurrence-type field followed by daily, weekly, monthly and yearly subgroups. The
 * second holds the end-of-series choices. Several option fields are bound to one member with
 * different values, so each value gets its own captioned choice.
 */
namespace DevExpress.Web.ASPxScheduler {
    using System.ComponentModel;
    using DevExpress.Data.Utils;
    using DevExpress.Web.ASPxScheduler.Dialogs;
    using DevExpress.Web.ASPxScheduler.Localization;
    using DevExpress.Web.ASPxScheduler.Internal;
    using DevExpress.Web.ASPxScheduler.Internal.DialogGroups;
    using DevExpress.XtraScheduler;
    using System;
    using System.Web.UI.WebControls;
    using DevExpress.Web.ASPxScheduler.Internal.DialogLayoutElements;

    public class RecurrenceDialogLayoutSettings : DialogLayoutSettings<RecurrenceEditDialogViewModel, RecurrenceEditDialogLayoutElementCollection> {
        /// <summary>
        /// Source of the recurrence view model through AppointmentDialog.ViewModel; when it is
        /// null, ViewModel reads as null and assignments are ignored.
        /// </summary>
        readonly ASPxSchedulerDialogLayoutSettings SettingContainer;

        /// <summary>
        /// Null is passed to the base constructor, and the view model is resolved later through the
        /// container on every access rather than captured here.
        /// </summary>
        public RecurrenceDialogLayoutSettings(ASPxSchedulerDialogLayoutSettings settingContainer) : base(null) {
            // Two columns at the top level, which the two top-level groups created below are laid
            // out in.
            ColCount = 2;
            SettingContainer = settingContainer;
        }
        [Description("Gets or sets a View Model for the dialog's recurring section.")]
        public override RecurrenceEditDialogViewModel ViewModel {
            // Read on each access, so a RecurrenceViewModel replaced on the appointment dialog is
            // seen at once without resyncing this object.
            get => SettingContainer == null ? null : SettingContainer.AppointmentDialog.ViewModel.RecurrenceViewModel;
            set {
                // Without a container there is nowhere to store the value, so the assignment has
                // no effect.
                if(SettingContainer != null)
                    SettingContainer.AppointmentDialog.ViewModel.RecurrenceViewModel = value;
            }
        }
        protected override void PopulateDefaultLayoutElements(RecurrenceEditDialogLayoutElementCollection result) {
            result.CreateGroup("RecurrenceGroup", recurrenceGroup => {
                // Placed first in the recurrence group, ahead of the four per-type subgroups it
                // selects among.
                recurrenceGroup.LayoutElements.CreateField<RecurrenceType>(m => m.RecurrenceType);
                recurrenceGroup.LayoutElements.CreateGroup("DailyRecurrence", dailyGroup => {
                    dailyGroup.IsAdaptive = false;
                    dailyGroup.ColCount = 2;
                    // With ColCount 2, this "Every" option and the Periodicity editor after it
                    // share one row; the true-valued weekday option below takes a full row through
                    // ColSpan 2.
                    dailyGroup.LayoutElements.CreateOptionField<bool>(m => m.DailyRecurrence.IsEveryWeekDay, false, f => f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_Every));
                    dailyGroup.LayoutElements.CreateField<int>(m => m.DailyRecurrence.Periodicity);
                    dailyGroup.LayoutElements.CreateOptionField<bool>(m => m.DailyRecurrence.IsEveryWeekDay, true, f => {
                        f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_EveryWeekday);
                        f.ColSpan = 2;
                    });
                });
                recurrenceGroup.LayoutElements.CreateGroup("WeeklyRecurrence", weeklyGroup => {
                    weeklyGroup.IsAdaptive = false;
                    // The periodicity editor takes 65 percent of its cell; WeekDays follows it in
                    // the same non-adaptive group.
                    weeklyGroup.LayoutElements.CreateField<int>(m => m.WeeklyRecurrence.Periodicity, f => f.Width = Unit.Percentage(65));
                    weeklyGroup.LayoutElements.CreateField<WeekDays>(m => m.WeeklyRecurrence.WeekDays);
                });
                recurrenceGroup.LayoutElements.CreateGroup("MonthlyRecurrence", monthlyGroup => {
                    // An unnamed subgroup for the day-number choice. In two columns the option
                    // (30%) and DayNumber (70%) fill one row, and PeriodicityForDayNumber spans
                    // both columns at 60% width.
                    monthlyGroup.LayoutElements.CreateGroup("", g => {
                        g.IsAdaptive = false;
                        g.ColCount = 2;
                        g.LayoutElements.CreateOptionField<bool>(m => m.MonthlyRecurrence.IsEveryWeekDay, false, f => {
                            f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_Day);
                            f.Width = Unit.Percentage(30);
                        });
                        g.LayoutElements.CreateField<int>(m => m.MonthlyRecurrence.DayNumber, f => f.Width = Unit.Percentage(70));
                        g.LayoutElements.CreateField<int>(m => m.MonthlyRecurrence.PeriodicityForDayNumber, f => {
                            f.ColSpan = 2;
                            f.Width = Unit.Percentage(60);
                        });
                    });
                    // An unnamed subgroup for the week-of-month choice, with the same 30/70 and
                    // spanning 60 percent proportions as the day-number subgroup above.
                    monthlyGroup.LayoutElements.CreateGroup("", g => {
                        g.IsAdaptive = false;
                        g.ColCount = 2;
                        g.LayoutElements.CreateOptionField<bool>(m => m.MonthlyRecurrence.IsEveryWeekDay, true, f => {
                            f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_The);
                            f.Width = Unit.Percentage(30);
                        });
                        g.LayoutElements.CreateField<int>(m => m.MonthlyRecurrence.WeekOfMonth, f => {
                            f.Width = Unit.Percentage(70);
                            // WeekDays is attached as a nested field of WeekOfMonth, so both
                            // editors are kept within one layout item instead of taking separate
                            // cells.
                            f.NestedFields.CreateNestedField<WeekDays>(m => m.MonthlyRecurrence.WeekDays);
                        });
                        g.LayoutElements.CreateField<int>(m => m.MonthlyRecurrence.PeriodicityForWeekDay, f => {
                            f.ColSpan = 2;
                            f.Width = Unit.Percentage(60);
                        });
                    });
                });
                recurrenceGroup.LayoutElements.CreateGroup("YearlyRecurrence", yearlyGroup => {
                    yearlyGroup.LayoutElements.CreateGroup("", g => {
                        // Unlike the second yearly subgroup, this one does not set ColCount, so
                        // the option and MonthForDayNumber use the group's default column count.
                        g.IsAdaptive = false;
                        g.LayoutElements.CreateOptionField<bool>(m => m.YearlyRecurrence.IsEveryWeekDay, false, f => {
                            f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_Every);
                            f.Width = Unit.Percentage(30);
                        });
                        g.LayoutElements.CreateField<int>(m => m.YearlyRecurrence.MonthForDayNumber, f => {
                            f.Width = Unit.Percentage(70);
                            // DayNumber is nested under MonthForDayNumber, pairing the month and
                            // the day inside one layout item.
                            f.NestedFields.CreateNestedField<int>(m => m.YearlyRecurrence.DayNumber);
                        });
                    });
                    yearlyGroup.LayoutElements.CreateGroup("", g => {
                        g.IsAdaptive = false;
                        g.ColCount = 2;
                        g.LayoutElements.CreateOptionField<bool>(m => m.YearlyRecurrence.IsEveryWeekDay, true, f => {
                            f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_The);
                            f.Width = Unit.Percentage(30);
                        });
                        g.LayoutElements.CreateField<int>(m => m.YearlyRecurrence.WeekOfMonth, f => {
                            f.Width = Unit.Percentage(70);
                            f.NestedFields.CreateNestedField<WeekDays>(m => m.YearlyRecurrence.WeekDays);
                        });
                        // Spans both columns below the option and the week-of-month editor,
                        // matching the monthly layout.
                        g.LayoutElements.CreateField<int>(m => m.YearlyRecurrence.MonthForWeekDay, f => {
                            f.ColSpan = 2;
                            f.Width = Unit.Percentage(60);
                        });
                    });
                });
            });
            // The three option fields below all bind RecurrenceRange, each to a different value:
            // NoEndDate, OccurrenceCount and EndByDate.
            result.CreateGroup("EndDateGroup", endDateGroup => {
                endDateGroup.IsAdaptive = false;
                endDateGroup.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_EndDate);
                endDateGroup.ColCount = 2;
                // ColSpan 2 gives the no-end-date choice a full row, because it has no editor
                // beside it.
                endDateGroup.LayoutElements.CreateOptionField<RecurrenceRange>(m => m.RecurrenceRange, RecurrenceRange.NoEndDate, f => {
                    f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_RecurrenceRange_NoEndDate);
                    f.ColSpan = 2;
                });
                endDateGroup.LayoutElements.CreateOptionField<RecurrenceRange>(m => m.RecurrenceRange, RecurrenceRange.OccurrenceCount, f => {
                    f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_RecurrenceRange_OccurrenceCount);
                });
                // Occupies the second column next to the OccurrenceCount option, so the count
                // editor sits on the same row as its choice.
                endDateGroup.LayoutElements.CreateField<int>(m => m.OccurrenceCount);
                endDateGroup.LayoutElements.CreateOptionField<RecurrenceRange>(m => m.RecurrenceRange, RecurrenceRange.EndByDate, f => {
                    f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_RecurrenceRange_EndBy);
                });
                // Fills the second column beside the EndByDate option, completing the last row of
                // the two-column end-date grid.
                endDateGroup.LayoutElements.CreateField<DateTime>(m => m.EndDate);
            });
        }
    }
}
