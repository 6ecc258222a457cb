/*
 * Client-side event settings for the scheduler storage that add a ReminderAlert handler to the
 * base callback events. The property reads and writes the handler under the name "ReminderAlert".
 * AddEventNames appends the same name to the base list, so the event is registered with the
 * others.
 */
using System;
using System.Collections.Generic;
namespace DevExpress.Web.ASPxScheduler {
	public class SchedulerStorageClientSideEvents : CallbackClientSideEventsBase {
		public SchedulerStorageClientSideEvents() : base() { }
		[System.ComponentModel.DefaultValue("")]
		[System.ComponentModel.DescriptionAttribute("ReminderAlert")]
		[System.ComponentModel.LocalizableAttribute(false)]
		[System.ComponentModel.NotifyParentPropertyAttribute(true)]
		[System.ComponentModel.EditorAttribute("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
			"System.Drawing.Design.UITypeEditor,System.Drawing")]
		public string ReminderAlert {
			get { return GetEventHandler("ReminderAlert"); }
			set { SetEventHandler("ReminderAlert", value); }
		}
		protected override void AddEventNames(List<string> names) {
			base.AddEventNames(names);
			names.Add("ReminderAlert");
		}
	}
}
