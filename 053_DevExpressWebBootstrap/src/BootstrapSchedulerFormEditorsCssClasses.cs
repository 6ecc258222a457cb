/*
 * Scheduler form editors take their editor CSS classes unchanged from the base.
 */
namespace DevExpress.Web.Bootstrap {
	public class BootstrapSchedulerFormEditorsCssClasses : BootstrapEditorCssClasses {
		public BootstrapSchedulerFormEditorsCssClasses(ASPxWebControl control)
			: base(control) {
		}
	}
}
