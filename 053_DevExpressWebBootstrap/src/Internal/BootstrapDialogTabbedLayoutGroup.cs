/*
 * Dialog-builder variant of the Bootstrap tabbed group: ItemInstance returns the group itself, and
 * ApplyColSpan and ApplyDecoration cast their arguments to Bootstrap dialog types, which then
 * apply themselves to this group.
 */
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapDialogTabbedLayoutGroup : BootstrapTabbedLayoutGroup, ITabbedLayoutGroup, ILayoutItemColSpanConfig {
		public LayoutItemBase ItemInstance { get { return this; } }
		public void ApplyColSpan(ILayoutItemColSpanInfo currentColSpan) {
			((BootstrapDialogLayoutItemColSpanInfo)currentColSpan).Apply(this);
		}
		public void ApplyDecoration(IDialogLayoutElementDecoration decoration) {
			((BootstrapDialogLayoutElementDecoration)decoration).Apply(this);
		}
		public BootstrapDialogTabbedLayoutGroup(): base() { }
	}
}
