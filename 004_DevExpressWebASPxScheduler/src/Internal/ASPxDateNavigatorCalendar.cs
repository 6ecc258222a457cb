/*
 * Implements the calendar control inside the date navigator. It has its own properties type, an
 * extra client script and its own client class name. It keeps a settable "today" date, set at
 * construction to the server's current date, which replaces the base calendar's actual today and
 * is sent to the client. It works out the date range covered by the visible months and exposes
 * that range and today through IDateNavigatorCalendar. The file also declares the navigator's
 * client-side event handler names.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Web.UI;
using System.ComponentModel;
#region DevExpress Libraries Usings
using DevExpress.XtraScheduler;
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler.Internal;
#endregion
namespace DevExpress.Web.ASPxScheduler.Internal {
	#region ASPxDateNavigatorCalendar
	[System.ComponentModel.ToolboxItem(false)]
	public class ASPxDateNavigatorCalendar : ASPxCalendar, IDateNavigatorCalendar {
		#region Static Member
		/// <summary>
		/// This script is registered as an extra include, looked up against the ASPxScheduler type.
		/// </summary>
		protected internal const string SchedulerCalendarScriptResourceName = "DevExpress.Web.ASPxScheduler.Scripts.RelatedControls.ClientCalendar" + ".js";
		#endregion
		public ASPxDateNavigatorCalendar()
			: base() {
			// .Date removes the time part, so "today" is midnight of the server's local date.
			this.TodayDate = DateTime.Now.Date;
		}
		#region Properties
		protected internal DateTime TodayDate { get; set; }
		#endregion
		protected override EditPropertiesBase CreateProperties() {
			// Makes Properties a DateNavigatorProperties, so the highlight settings are available
			// through the interface below.
			return new DateNavigatorProperties(this);
		}
		protected override bool AllowClientSideRendering() {
			return true;
		}
		public override void RegisterEditorIncludeScripts() {
			base.RegisterEditorIncludeScripts();
			RegisterIncludeScript(typeof(ASPxScheduler), SchedulerCalendarScriptResourceName);
		}
		protected override string GetClientObjectClassName() {
			return "ASPxClientSchedulerCalendar";
		}
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			// Sends TodayDate to the client. The client's notion of today then matches the server
			// value, even after it has been changed through IDateNavigatorCalendar.TodayDate.
			properties.Add("actualTodayDate", TodayDate);
		}
		protected override DateTime GetActualTodayDate() {
			return TodayDate;
		}
		/// <summary>
		/// Returns day 1 of the month that holds EffectiveVisibleDate; for example, a visible date
		/// on the 17th gives the 1st of that month.
		/// </summary>
		protected internal DateTime GetFirstDate() {
			DateTime value = EffectiveVisibleDate;
			return new DateTime(value.Year, value.Month, 1);
		}
		/// <summary>
		/// Adds one month for each calendar cell, then steps back one day. For example, 2 columns
		/// by 1 row starting on 1 March gives 1 May minus a day, which is 30 April.
		/// </summary>
		protected internal DateTime GetLastDate() {
			DateTime firstDate = GetFirstDate();
			return firstDate.AddMonths(Columns * Rows).AddDays(-1);
		}
		#region IDateNavigatorCalendar Members
		DateTime IDateNavigatorCalendar.TodayDate {
			get { return TodayDate; }
			set { TodayDate = value; }
		}
		DateTime IDateNavigatorCalendar.FirstDate {
			get { return GetFirstDate(); }
		}
		DateTime IDateNavigatorCalendar.LastDate {
			get { return GetLastDate(); }
		}
		CalendarProperties IDateNavigatorCalendar.Properties {
			get { return Properties; }
		}
		#endregion

		/// <summary>
		/// True when at least one handler is attached to DayCellPreparedEventHanlder.
		/// </summary>
		protected internal bool DayCellPreparedEventHanlderExist { get { return DayCellPreparedEventHanlder != null; } }
	}
	#endregion
}
namespace DevExpress.Web.ASPxScheduler {
	/// <summary>
	/// Each property stores the JavaScript handler text under its event name through the base
	/// GetEventHandler and SetEventHandler calls.
	/// </summary>
	public class DateNavigatorClientSideEvents : ClientSideEvents {
		public DateNavigatorClientSideEvents() : base() { }
		[DefaultValue(""), NotifyParentProperty(true), Localizable(false), Description("Gets or sets the name of the JavaScript function or the entire code which will handle a client DayCellCustomHighlight event."), System.ComponentModel.Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public string DayCellCustomHighlight {
			get { return GetEventHandler("DayCellCustomHighlight"); }
			set { SetEventHandler("DayCellCustomHighlight", value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), Localizable(false), Description("Gets or sets the name of the JavaScript function or the entire code which will handle a client SelectionChanged event."), System.ComponentModel.Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public string SelectionChanged {
			get { return GetEventHandler("SelectionChanged"); }
			set { SetEventHandler("SelectionChanged", value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), Localizable(false), Description("Gets or sets the name of the JavaScript function or the entire code which will handle a client VisibleMonthChanged event."), System.ComponentModel.Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public string VisibleMonthChanged {
			get { return GetEventHandler("VisibleMonthChanged"); }
			set { SetEventHandler("VisibleMonthChanged", value); }
		}
		/// <summary>
		/// Adds the three navigator events to the base list of event names.
		/// </summary>
		protected override void AddEventNames(List<string> names) {
			base.AddEventNames(names);
			names.Add("DayCellCustomHighlight");
			names.Add("SelectionChanged");
			names.Add("VisibleMonthChanged");
		}
	}
}
