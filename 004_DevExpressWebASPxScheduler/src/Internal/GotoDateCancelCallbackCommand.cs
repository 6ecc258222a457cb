/*
 * Closes the go-to-date form without navigating. It shares the form ID and visibility option with
 * GotoDateFormCallbackCommand.
 */
using DevExpress.XtraScheduler.Commands;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class GotoDateCancelCallbackCommand : SchedulerFormCloseCallbackCommand {
		public GotoDateCancelCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "GOTODATEFORMCANCEL"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.GotoDateFormVisibility; } }
		protected override string FormId { get { return "GotoDateForm"; } }
	}
}
