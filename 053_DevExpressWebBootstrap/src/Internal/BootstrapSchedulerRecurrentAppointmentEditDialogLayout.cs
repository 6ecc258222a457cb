/*
 * Bootstrap layout of the dialog that asks how to edit a recurring appointment. It shares its CSS
 * classes with the recurring delete layout and reads its layout settings from
 * OptionsDialogs.RecurrentAppointmentEditDialog.
 */
using DevExpress.Data.Filtering;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
using System.Web.UI;
namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// Unlike the delete layout, this class does not override RegisterStyleSheets, so the base
	/// behavior applies.
	/// </summary>
	public class BootstrapSchedulerRecurrentAppointmentEditDialogLayout<TViewModel> : RecurrentAppointmentEditDialogLayout<TViewModel>, ISimpleRenderControl
		where TViewModel : RecurrentAppointmentEditDialogViewModel<TViewModel> {
		protected new BootstrapScheduler Scheduler { get { return (BootstrapScheduler)base.Scheduler; } }
		public BootstrapSchedulerRecurrentAppointmentEditDialogLayout(BootstrapScheduler control) : base(control) {}
		protected override string DialogCssClass {
			get { return "dxbs-dialog-recur-apt-action"; }
		}
		protected override string DialogContainerCssClass {
			get { return "dxbs-dialog"; }
		}
		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsDialogs.RecurrentAppointmentEditDialog;
		}
	}
}
