/*
 * Starts creating an appointment in the in-place editor for a time range and optional resource
 * sent by the client. ParseParameters reads the range and resource. CanContinueExecute asks the
 * operation helper whether in-place creation is allowed. ExecuteCore selects that range, clears
 * the appointment selection and runs WebNewAppointmentViaInplaceEditorCommand.
 */
using System;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Internal;
using DevExpress.XtraScheduler.Internal.Implementations;
using DevExpress.XtraScheduler.Services;
using DevExpress.Web.ASPxScheduler.Commands;
using DevExpress.Utils.Commands;
using DevExpress.XtraScheduler.Commands;
using DevExpress.XtraScheduler.Native;
using DevExpress.Utils.CommandInterceptor;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class NewAppointmentViaInplaceEditor : SchedulerCallbackCommand {
		DateTime start;
		DateTime end;
		Resource resource;
		public NewAppointmentViaInplaceEditor(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "NEWAPTVIAINPLFRM"; } }
		public DateTime Start { get { return start; } }
		public DateTime End { get { return end; } }
		public Resource Resource { get { return resource; } }
		/// <summary>
		/// The format is "start,end[,resourceId]". Fewer than two pieces throw an
		/// ArgumentException, and without a third piece the resource is ResourceBase.Empty. Pieces
		/// after the third are ignored.
		/// </summary>
		protected internal override void ParseParameters(string parameters) {
			string[] parts = parameters.Split(',');
			if (parts.Length < 2)
				throw new ArgumentException("ParseParameters", "parameters");
			start = SchedulerWebUtils.ToDateTime(parts[0]);
			end = SchedulerWebUtils.ToDateTime(parts[1]);
			if (parts.Length > 2)
				resource = Control.LookupResourceByIdString(parts[2]);
			else
				resource = ResourceBase.Empty;
		}
		protected internal override void ExecuteCore() {
			ISelectionService selectionService = (ISelectionService)Control.GetService(typeof(ISelectionService));
			// When Resource is null, the selection keeps the currently selected resource; the
			// command below is given Resource as parsed.
			Resource resouce = this.Resource == null ? selectionService.SelectedResource : this.Resource;
			selectionService.SetSelection(new TimeInterval(this.Start, this.End), resouce);
			IAppointmentSelectionService appointmentSelectionService = (IAppointmentSelectionService)Control.GetService(typeof(IAppointmentSelectionService));
			appointmentSelectionService.ClearSelection();
			WebNewAppointmentViaInplaceEditorCommand command = new WebNewAppointmentViaInplaceEditorCommand(Control, new TimeInterval(this.Start, this.End), this.Resource);
			command.Execute();
		}
		protected internal override bool CanContinueExecute() {
			AppointmentOperationHelper helper = new AppointmentOperationHelper(Control.InnerControl);
			return helper.CanCreateAppointmentViaInplaceEditor(new TimeInterval(this.Start, this.End), this.Resource);
		}
	}
}
