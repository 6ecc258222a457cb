/*
 * Base class for toolbar controls built for one toolbar item, exposing that item and its owning
 * toolbar.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web.Bootstrap;
	using DevExpress.Web.Internal;

	public abstract class BootstrapToolbarControlBase : ASPxInternalWebControl {
		public BootstrapToolbarControlBase(BootstrapToolbarItemBase parentItem) {
			ParentItem = parentItem;
		}
		protected BootstrapToolbarItemBase ParentItem { get; private set; }
		/// <summary>
		/// The cast assumes the item's Menu is a BootstrapToolbar, so it throws if the item belongs
		/// to another menu type.
		/// </summary>
		protected BootstrapToolbar Toolbar { get { return (BootstrapToolbar)ParentItem.Menu; } }
	}
}
