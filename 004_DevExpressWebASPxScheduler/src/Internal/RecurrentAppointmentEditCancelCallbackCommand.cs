/*
 * Closes the recurrent-appointment edit form without editing. Like the delete-form cancel command,
 * it only supplies a command ID, the form ID and the visibility option. All other behaviour is
 * inherited from SchedulerFormCloseCallbackCommand.
 */
using DevExpress.XtraScheduler.Commands;
using DevExpress.XtraScheduler;
using DevExpress.Utils;
using DevExpress.Utils.CommandInterceptor;
using DevExpress.Utils.Commands;
using DevExpress.Web.ASPxScheduler.Commands;
using DevExpress.Web.ASPxScheduler.Internal;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class RecurrentAppointmentEditCancelCallbackCommand : SchedulerFormCloseCallbackCommand {
		public RecurrentAppointmentEditCancelCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "RECURAPTEDITCANCEL"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.RecurrentAppointmentEditFormVisibility; } }
		protected override string FormId { get { return "RecurrentAppointmentEditForm"; } }
	}
}
