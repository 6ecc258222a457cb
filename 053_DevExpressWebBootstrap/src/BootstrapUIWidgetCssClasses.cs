/*
 * Declares system CSS class names shared by UI widget controls, such as the widget container, the
 * disabled state and the export button, on top of the Bootstrap CSS class set.
 */
using DevExpress.Utils;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapUIWidgetCssClasses : BootstrapCssClasses {
		public const string WidgetSystemCssClass = "dxbs-widget-container";
		public const string SystemDisabledCssClass = "disabled";
		public const string ExportButtonSystemCssClass = "dxbs-export-btn";
		public const string ExportButtonTitleSystemCssClass = "dxbs-export-btn-title";
		public const string WidgetContainerExportNoTitleCssClass = "dxbs-widget-export-notitle";
		public BootstrapUIWidgetCssClasses(ASPxWebControl control)
			: base(control) {
		}
	}
}
