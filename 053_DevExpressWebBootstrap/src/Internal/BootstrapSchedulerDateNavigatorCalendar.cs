/*
 * Date navigator calendar for the scheduler that fixes its own "today" and reports the date range
 * its visible months cover. TodayDate defaults to the server's local date at construction. It
 * replaces the calendar's actual today date and is sent to the client as actualTodayDate.
 * FirstDate and LastDate run from the first day of the visible month to the last day of the final
 * month in the Columns by Rows grid.
 */
using System;
using System.Collections.Generic;
using System.Web.UI;
using System.ComponentModel;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Data.Filtering;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap.Internal {
    [ToolboxItem(false)]
    public class BootstrapSchedulerDateNavigatorCalendar : BootstrapCalendar, IDateNavigatorCalendar {
        public BootstrapSchedulerDateNavigatorCalendar() : base() {
            // Only the date part is kept, so the default today carries no time of day.
            TodayDate = DateTime.Now.Date;
        }
        protected internal DateTime TodayDate { get; set; }
        protected override EditPropertiesBase CreateProperties() {
            return new BootstrapSchedulerDateNavigatorProperties(this);
        }
        protected internal override DateTime GetActualTodayDate() {
            return TodayDate;
        }
        DateTime IDateNavigatorCalendar.TodayDate { get { return TodayDate; } set { TodayDate = value; } }
        DateTime IDateNavigatorCalendar.FirstDate { get { return GetFirstDate(); } }
        DateTime IDateNavigatorCalendar.LastDate { get { return GetLastDate(); } }
        CalendarProperties IDateNavigatorCalendar.Properties { get { return Properties; } }
        private DateTime GetFirstDate() {
            DateTime date = EffectiveVisibleDate;
            return new DateTime(date.Year, date.Month, 1);
        }
        private DateTime GetLastDate() {
            DateTime date = GetFirstDate();
            // Adds one month per displayed calendar and steps back one day. For example, visible
            // date 15 March with 2 columns and 1 row gives 1 March, plus 2 months is 1 May, minus
            // a day is 30 April.
            return date.AddMonths(Columns * Rows).AddDays(-1);
        }
        protected override string GetClientObjectClassName() {
            return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerDateNavigatorCalendar>();
        }
        public override void RegisterEditorIncludeScripts() {
            base.RegisterEditorIncludeScripts();
            RegisterIncludeScript(typeof(BootstrapSchedulerDateNavigatorCalendar), "DevExpress.Web.Bootstrap.Scripts.Scheduler.RelatedControls.DateNavigatorCalendar.js");
        }
        protected override bool AllowClientSideRendering() { return true; }
        protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            properties.Add("actualTodayDate", TodayDate);
        }
    }
}
