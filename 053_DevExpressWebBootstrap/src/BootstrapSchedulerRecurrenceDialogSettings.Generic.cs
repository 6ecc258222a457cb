/*
 * Configures the layout of a scheduler recurrence dialog: which view-model properties become
 * fields, how they are grouped, their column spans and their localized captions. The settings are
 * generic over a self-referencing recurrence view-model type and a layout-element collection type.
 * UseViewModel creates a new settings object for another view-model type over the same settings
 * container and makes it the container's current settings. Fields are bound through expressions
 * such as m => m.DailyRecurrence.Periodicity, and captions come from ASPxSchedulerLocalizer. Two
 * static helpers describe the layout: one builds a subgroup per recurrence pattern, and the other
 * builds the end-of-series choices.
 */
using DevExpress.Web.ASPxScheduler.Dialogs;
using System;
using System.Linq.Expressions;
using System.Text;
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.XtraScheduler;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// TViewModel must derive from RecurrenceEditDialogViewModel of itself, and TLayoutElements
    /// needs a parameterless constructor because of the new() constraint.
    /// </summary>
    public class BootstrapSchedulerRecurrenceDialogSettings<TViewModel, TLayoutElements> : BootstrapSchedulerDialogSettings<TViewModel, TLayoutElements>
        where TViewModel : RecurrenceEditDialogViewModel<TViewModel>
        where TLayoutElements : BootstrapDialogLayoutElementCollection<TViewModel>, new() {
        public BootstrapSchedulerRecurrenceDialogSettings(BootstrapSchedulerDialogsSettings settingContainer, Func<TViewModel> create)
            : base(settingContainer, create) { }

        /// <summary>
        /// The parameterless overload uses new T() as the factory, which is why it adds the new()
        /// constraint that the other overload does not need.
        /// </summary>
        public BootstrapSchedulerRecurrenceDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>() where T : RecurrenceEditDialogViewModel<T>, new() {
            return UseViewModel(() => new T());
        }
        /// <summary>
        /// The result is bound to T with the plain BootstrapDialogLayoutElementCollection&lt;T&gt;
        /// and shares this object's SettingsContainer. Setting CurrentSettings makes the new object
        /// the one in effect, so a second call replaces the first. Callers should go on configuring
        /// the returned object, not this one.
        /// </summary>
        public BootstrapSchedulerRecurrenceDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>(Func<T> create) where T : RecurrenceEditDialogViewModel<T> {
            var r = new BootstrapSchedulerRecurrenceDialogSettings<T, BootstrapDialogLayoutElementCollection<T>>(SettingsContainer, create);
            CurrentSettings = r;
            return r;
        }
        protected override DialogControl CreateDialogControlForViewModel() {
            return null;
        }
        /// <summary>
        /// Puts the RecurrenceType selector first, then one named subgroup per pattern: daily,
        /// weekly, monthly and yearly.
        /// </summary>
        static void ConfigureRecurrenceGroup(BootstrapDialogFieldGroup<TViewModel> recurrenceGroup) {
            recurrenceGroup.SetColSpan(6, 12);
            recurrenceGroup.LayoutElements.CreateField(m => m.RecurrenceType);
            recurrenceGroup.LayoutElements.CreateGroup("DailyRecurrence", dailyGroup => {
                // Daily binds IsEveryWeekDay twice, to false and to true. The false option is
                // followed by Periodicity, so the interval field sits next to the option it
                // belongs to.
                dailyGroup.LayoutElements.CreateOptionField(
                    m => m.DailyRecurrence.IsEveryWeekDay,
                    false,
                    f => {
                        f.SetColSpan(6, 12);
                        f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormRecurrencePatternEveryLabel);
                    }
                );
                dailyGroup.LayoutElements.CreateField(
                    m => m.DailyRecurrence.Periodicity,
                    f => f.SetColSpan(6, 12)
                );
                dailyGroup.LayoutElements.CreateOptionField(
                    m => m.DailyRecurrence.IsEveryWeekDay, true,
                    f => f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormRecurrencePatternEveryWeekdayLabel)
                );
            });
            recurrenceGroup.LayoutElements.CreateGroup("WeeklyRecurrence", weeklyGroup => {
                weeklyGroup.LayoutElements.CreateField(m => m.WeeklyRecurrence.Periodicity);
                weeklyGroup.LayoutElements.CreateField(m => m.WeeklyRecurrence.WeekDays);
            });
            recurrenceGroup.LayoutElements.CreateGroup("MonthlyRecurrence", monthlyGroup => {
                // The monthly and yearly patterns each hold two unnamed subgroups, one per value
                // of IsEveryWeekDay, so each option stays together with its own fields.
                monthlyGroup.LayoutElements.CreateGroup("", l => {
                    l.LayoutElements.CreateOptionField(
                        m => m.MonthlyRecurrence.IsEveryWeekDay, false,
                        f => {
                            f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormMonthlyOptionDateOfEachMonthLabel);
                            f.SetColSpan(6, 12);
                        }
                    );
                    l.LayoutElements.CreateField(m => m.MonthlyRecurrence.DayNumber, f => f.SetColSpan(6, 12));
                    l.LayoutElements.CreateField(m => m.MonthlyRecurrence.PeriodicityForDayNumber);
                });
                monthlyGroup.LayoutElements.CreateGroup("", l => {
                    l.LayoutElements.CreateOptionField(m => m.MonthlyRecurrence.IsEveryWeekDay, true,
                        f => {
                            f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormMonthlyOptionWeekdayOfEachMonthLabel);
                            f.SetColSpan(3, 3);
                        }
                    );
                    // WeekDays is nested inside the WeekOfMonth field, so both are edited as one
                    // unit. Here the option's span of 3 plus this field's span of 9 adds up to 12.
                    l.LayoutElements.CreateField(m => m.MonthlyRecurrence.WeekOfMonth, f => {
                        f.SetColSpan(9, 9);
                        f.NestedFields.CreateNestedField(m => m.MonthlyRecurrence.WeekDays);
                    });
                    // This row has its own periodicity property, PeriodicityForWeekDay, kept
                    // separate from PeriodicityForDayNumber in the day-number row.
                    l.LayoutElements.CreateField(m => m.MonthlyRecurrence.PeriodicityForWeekDay);
                });
            });
            recurrenceGroup.LayoutElements.CreateGroup("YearlyRecurrence", yearlyGroup => {
                yearlyGroup.LayoutElements.CreateGroup("", l => {
                    l.LayoutElements.CreateOptionField(m => m.YearlyRecurrence.IsEveryWeekDay, false,
                        f => {
                            f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormRecurrencePatternEveryLabel);
                            f.SetColSpan(3, 3);
                        }
                    );
                    // In the yearly day-number row, DayNumber is nested inside MonthForDayNumber.
                    l.LayoutElements.CreateField(m => m.YearlyRecurrence.MonthForDayNumber, f => {
                        f.SetColSpan(9, 9);
                        f.NestedFields.CreateNestedField(m => m.YearlyRecurrence.DayNumber);
                    });
                });
                yearlyGroup.LayoutElements.CreateGroup("", l => {
                    l.LayoutElements.CreateOptionField(m => m.YearlyRecurrence.IsEveryWeekDay, true,
                        f => {
                            f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormMonthlyOptionWeekdayOfEachMonthLabel);
                            f.SetColSpan(3, 3);
                        }
                    );
                    l.LayoutElements.CreateField(m => m.YearlyRecurrence.WeekOfMonth, f => {
                        f.SetColSpan(9, 9);
                        f.NestedFields.CreateNestedField(m => m.YearlyRecurrence.WeekDays);
                    });
                    // MonthForWeekDay is separate from MonthForDayNumber, so each yearly option
                    // keeps its own month value.
                    l.LayoutElements.CreateField(m => m.YearlyRecurrence.MonthForWeekDay);
                });
            });
        }
        /// <summary>
        /// Binds three option fields to RecurrenceRange, one each for NoEndDate, OccurrenceCount
        /// and EndByDate. OccurrenceCount and EndDate each follow their own option. Each
        /// option-and-value pair uses first spans of 4 and 8, which sum to the 12 that the no-end
        /// option takes alone.
        /// </summary>
        static void ConfigureEndDateGroup(BootstrapDialogFieldGroup<TViewModel> endDateGroup) {
            endDateGroup.SetColSpan(6, 12);
            endDateGroup.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormRecurrenceRangeGroupBoxText);
            endDateGroup.LayoutElements.CreateOptionField(m => m.RecurrenceRange,
                RecurrenceRange.NoEndDate, f => {
                    f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormRecurrenceRangeNoEndDateLabel);
                    f.SetColSpan(12, 12);
                }
            );
            endDateGroup.LayoutElements.CreateOptionField(m => m.RecurrenceRange,
                RecurrenceRange.OccurrenceCount, f => {
                    f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormRecurrenceRangeEndAfterLabel);
                    f.SetColSpan(4, 12);
                }
            );
            endDateGroup.LayoutElements.CreateField(m => m.OccurrenceCount, f => f.SetColSpan(8, 12));
            endDateGroup.LayoutElements.CreateOptionField(m => m.RecurrenceRange,
                RecurrenceRange.EndByDate, f => {
                    f.Caption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.EditFormRecurrenceRangeEndByLabel);
                    f.SetColSpan(4, 12);
                }
            );
            endDateGroup.LayoutElements.CreateField(m => m.EndDate, f => f.SetColSpan(8, 12));
        }
    }
}
