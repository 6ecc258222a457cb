/*
 * Toolbar for the scheduler that makes items clickable whenever the client-side API is enabled.
 */
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap.Internal {
	[ToolboxItem(false)]
	public class BootstrapSchedulerToolbar : BootstrapToolbar {
		protected override bool IsClickableItem(MenuItem item) {
			return IsClientSideAPIEnabled() || base.IsClickableItem(item);
		}
	}
}
