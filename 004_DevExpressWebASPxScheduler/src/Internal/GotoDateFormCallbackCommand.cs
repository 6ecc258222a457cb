/*
 * Applies the go-to-date form. A date and a view type are read from a JSON parameter string or,
 * when that string is blank, from the form's date editor and view combo box. ExecuteCore passes
 * both to the navigation service in a single GoToDate call.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Web.UI;
using DevExpress.Data.Filtering;
using DevExpress.Utils;
using DevExpress.Web.Internal;
using DevExpress.Web;
using DevExpress.Web.ASPxScheduler;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using DevExpress.XtraScheduler.Services;
using DevExpress.XtraScheduler.Internal;
using DevExpress.XtraScheduler.Commands;
using DevExpress.Utils.Commands;
using DevExpress.Utils.CommandInterceptor;
using DevExpress.Web.ASPxScheduler.Commands;
using DevExpress.XtraScheduler.Services.Implementation;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class GotoDateFormCallbackCommand : SchedulerFormCallbackCommand {
		protected const string DateEditId = "edtDate";
		protected const string ViewComboBoxId = "cbView";
		internal DateTime newDate;
		internal SchedulerViewType newViewType;
		ASPxDateEdit dateEdit;
		ASPxComboBox viewComboBox;
		public GotoDateFormCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override bool RequiresControlHierarchy { get { return true; } }
		public override string Id { get { return "GOTODATEFORM"; } }
		public DateTime NewDate { get { return newDate; } }
		public SchedulerViewType NewViewType { get { return newViewType; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.GotoDateFormVisibility; } }
		protected override string FormId { get { return "GotoDateForm"; } }
		/// <summary>
		/// The control is cached once found; a null lookup is retried on the next access.
		/// </summary>
		protected ASPxDateEdit DateEdit {
			get {
				if (dateEdit == null) {
					dateEdit = FindControl(DateEditId) as ASPxDateEdit;
				}
				return dateEdit;
			}
		}
		protected ASPxComboBox ViewComboBox {
			get {
				if (viewComboBox == null) {
					viewComboBox = FindControl(ViewComboBoxId) as ASPxComboBox;
				}
				return viewComboBox;
			}
		}
		/// <summary>
		/// The JSON must hold newDate as a value the converter returns as a DateTime, or the cast
		/// throws. newViewType is matched to the enum regardless of letter case.
		/// </summary>
		protected internal override void ParseParameters(string parameters) {
			if (String.IsNullOrWhiteSpace(parameters)) {
				GetDataDirectly();
				return;
			}
			IDictionary controlState = (IDictionary)HtmlConvertor.FromJSON(parameters);
			this.newDate = (DateTime)controlState["newDate"];
			string viewType = controlState["newViewType"].ToString();
			this.newViewType = (SchedulerViewType)Enum.Parse(typeof(SchedulerViewType), viewType, true);
		}
		/// <summary>
		/// If the date editor is absent, both fields keep their defaults. If only the combo box is
		/// missing, the currently active view type is kept.
		/// </summary>
		void GetDataDirectly() {
			if (DateEdit == null)
				return;
			this.newDate = GetDate();
			this.newViewType = ViewComboBox != null ? GetViewType() : Control.ActiveViewType;
		}
		protected virtual DateTime GetDate() {
			return DateEdit.Date;
		}
		protected virtual SchedulerViewType GetViewType() {
			string viewType = (string)ViewComboBox.Value;
			// Unlike the JSON path, this parse is case-sensitive, and a null combo value makes
			// Enum.Parse throw.
			return (SchedulerViewType)Enum.Parse(typeof(SchedulerViewType), viewType);
		}
		protected internal override void ExecuteCore() {
			DevExpress.XtraScheduler.Services.IDateTimeNavigationService dateTimeNavService = (DevExpress.XtraScheduler.Services.IDateTimeNavigationService)Control.InnerControl.GetService(typeof(DevExpress.XtraScheduler.Services.IDateTimeNavigationService));
			// Nothing happens when the service is unavailable.
			if (dateTimeNavService != null)
				dateTimeNavService.GoToDate(NewDate, NewViewType);
		}
	}
}
