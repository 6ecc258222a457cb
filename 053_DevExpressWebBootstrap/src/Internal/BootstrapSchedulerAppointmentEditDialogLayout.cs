/*
 * Lays out the appointment edit dialog for the Bootstrap scheduler, for any view model derived
 * from the generic appointment edit view model. It supplies Bootstrap CSS class names for the
 * dialog and its container. It takes its layout settings from the scheduler's appointment dialog
 * options.
 */
using System.Web.UI;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Native;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerAppointmentEditDialogLayout<TViewModel> : AppointmentEditDialogLayout<TViewModel>, ISimpleRenderControl
		where TViewModel : AppointmentEditDialogViewModel<TViewModel> {
		protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)base.Scheduler; } }
		public BootstrapSchedulerAppointmentEditDialogLayout(BootstrapScheduler control) : base(control) { }
		protected override string DialogCssClass { get { return "dxbs-dialog-appointment"; } }
		protected override string DialogContainerCssClass { get { return "dxbs-dialog"; } }
		/// <summary>
		/// This layout registers no style sheets.
		/// </summary>
		public override void RegisterStyleSheets() { }
		/// <summary>
		/// This is the same settings object the appointment dialog renderer uses to create the
		/// dialog control.
		/// </summary>
		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsDialogs.AppointmentDialog;
		}
	}
}
