/*
 * Bootstrap layout of the Go To Date dialog. It reuses the base GotoDateDialogLayout and changes
 * only its Bootstrap CSS classes, registers no style sheets, and reads layout settings from the
 * scheduler's OptionsDialogs.GotoDateDialog.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerGotoDateDialogLayout<TViewModel> : GotoDateDialogLayout<TViewModel>, ISimpleRenderControl
		where TViewModel : GotoDateDialogViewModel<TViewModel> {
		protected new BootstrapScheduler Scheduler { get { return (BootstrapScheduler)base.Scheduler; } }
		public BootstrapSchedulerGotoDateDialogLayout(BootstrapScheduler control) : base(control) { }
		protected override string DialogCssClass {
			get { return "dxbs-dialog-goto-date"; }
		}
		protected override string DialogContainerCssClass {
			get { return "dxbs-dialog"; }
		}
		public override void RegisterStyleSheets() { }
		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsDialogs.GotoDateDialog;
		}
	}
}
