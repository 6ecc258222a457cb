/*
 * Builds the day grid of one month view in a Bootstrap calendar as a table. The grid has an
 * optional header row of weekday names and then week rows. CreateControlHierarchy adds the rows.
 * PrepareControlHierarchy runs afterwards, applies the table classes and fills the header cells
 * with day names that start at the calendar's first day of week. Each row gets a week number that
 * is incremented from the previous row and recomputed once it passes 52.
 */
using System;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	public class BSCalendarMonth : CalendarViewTable {
		/// <summary>
		/// The loop creates up to this many week rows. It may stop early near the end of the
		/// DateTime range.
		/// </summary>
		private const int WeekCount = 6;
		/// <summary>
		/// Once the running week number passes this value, it is recomputed from the date instead
		/// of being incremented.
		/// </summary>
		private const int MaxWeekNumber = 52;

		public BSCalendarMonth(CalendarViewInfo viewInfo) : base(viewInfo) { }

		protected TableRow DayNamesRow { get; set; }

		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			if(Calendar.IsMultiView())
				ID = "mt" + ViewInfo.GetIDPostfix();
			if(Calendar.ShowDayHeaders) {
				DayNamesRow = RenderUtils.CreateTableRow();
				// An empty leading cell keeps the day names lined up with the week-number column.
				if(Calendar.ShowWeekNumbers)
					DayNamesRow.Cells.Add(RenderUtils.CreateTableCell());
				// These header cells stay empty here; PrepareControlHierarchy sets their text.
				for(int dayIndex = 0; dayIndex < 7; dayIndex++)
					DayNamesRow.Cells.Add(new TableHeaderCell());
				Rows.Add(DayNamesRow);
			}
			CreateWeeks();
		}
		protected void CreateWeeks() {
			DateTime startDate = ViewInfo.GetStartDate();
			// Converts the first day of week to an offset: Sunday (0) gives -1, which wraps to 6,
			// and Monday (1) gives 0.
			int dayOfWeekOffset = ((int)Calendar.GetFirstDayOfWeek() - 1);
			if(dayOfWeekOffset < 0) dayOfWeekOffset += 7;
			int weekOfYear = Calendar.GetISO8601WeekOfYear(startDate.AddDays(dayOfWeekOffset));
			DateTime date = startDate;
			// Each row starts at the current date, and the date then moves seven days forward. The
			// date stops at DateTime.MaxValue.Date so AddDays cannot overflow.
			for(int i = 0; i < WeekCount; i++) {
				Rows.Add(new BSCalendarWeek(ViewInfo, date, weekOfYear));
				for(int j = 0; j < 7; j++)
					if(date < DateTime.MaxValue.Date)
						date = date.AddDays(1);
				// When the incremented number exceeds 52, the next row's number comes from the ISO
				// week of its shifted date, so it becomes 53 or 1 as that date requires.
				if(++weekOfYear > MaxWeekNumber) {
					try {
						weekOfYear = Calendar.GetISO8601WeekOfYear(date.AddDays(dayOfWeekOffset));
					} catch(System.ArgumentOutOfRangeException) {
						weekOfYear = 53;
						Rows.Add(new BSEmptyCalendarWeek(ViewInfo, weekOfYear));
						break;
					}
				}
			}
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AppendDefaultDXClassName(this, ((BootstrapCalendar)Calendar).CssClasses.GetMonthGridCssClass());
			// Every mode gets a condensed table. Modes above v3 also get a bordered table, while
			// v3 gets the default navbar element instead.
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Table, BootstrapRenderElement.TableCondensed);
			if(BootstrapRenderUtils.BootstrapMode > BootstrapMode.v3)
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.TableBordered);
			else
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.NavBar, BootstrapRenderOption.Default, true);
			if(DayNamesRow != null) {
				BootstrapRenderUtils.SetTextAlign(DayNamesRow, HorizontalAlign.Center);
				// Names start at the first day of week and wrap from Saturday to Sunday. The
				// week-number cell at index 0 is skipped. For example, Monday as first day gives
				// Mon through Sat, then Sun.
				DayOfWeek day = Calendar.GetFirstDayOfWeek();
				for(int i = 0; i < DayNamesRow.Cells.Count; i++)
				{
					if(!Calendar.ShowWeekNumbers || i != 0) {
						RenderUtils.AppendDefaultDXClassName(DayNamesRow.Cells[i], ((BootstrapCalendar)Calendar).CssClasses.GetCalendarDayHeaderCssClass());
						DayNamesRow.Cells[i].Text = CommonUtils.GetDayName(day, Calendar.DayNameFormat);
						if(++day > DayOfWeek.Saturday)
							day = DayOfWeek.Sunday;
					}
				}
			}
		}
	}
}
