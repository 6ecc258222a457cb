/*
 * Navigates the scheduler to a date sent in the callback parameters, using the inner control's
 * date-time navigation service.
 */
using System;
using DevExpress.XtraScheduler.Commands;
using DevExpress.Utils.Commands;
using DevExpress.Utils.CommandInterceptor;
using DevExpress.Web;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class GotoDateCallbackCommand : CallbackCommandWithResult {
		internal DateTime newDate;
		public GotoDateCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override bool RequiresControlHierarchy { get { return true; } }
		public DateTime NewDate { get { return newDate; } }
		public override string Id { get { return "GOTODATE"; } }
		protected internal override void ParseParameters(string parameters) {
			// Must run first. It sets CallbackParams to either the whole string or, in the
			// client-rendering format, the piece after the checksums.
			base.ParseParameters(parameters);
			this.newDate = SchedulerWebUtils.ToDateTime(CallbackParams);
		}
		protected internal override void ExecuteCore() {
			DevExpress.XtraScheduler.Services.IDateTimeNavigationService dateTimeNavService = (DevExpress.XtraScheduler.Services.IDateTimeNavigationService)Control.InnerControl.GetService(typeof(DevExpress.XtraScheduler.Services.IDateTimeNavigationService));
			// If the service is not available, the callback does nothing.
			if (dateTimeNavService != null)
				dateTimeNavService.GoToDate(NewDate);
		}
	}
}
