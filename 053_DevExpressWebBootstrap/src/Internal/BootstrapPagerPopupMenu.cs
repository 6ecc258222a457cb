/*
 * Bootstrap popup menu for the pager whose client-side API is always enabled.
 */
using System.ComponentModel;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap.Internal {
	[ToolboxItem(false)]
	public class BootstrapPagerPopupMenu : BootstrapPopupMenu {
		public override bool IsClientSideAPIEnabled() {
			return true;
		}
	}
}
