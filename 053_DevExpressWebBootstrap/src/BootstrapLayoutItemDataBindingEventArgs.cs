/*
 * Data-binding event arguments that expose the item as BootstrapLayoutItem; the getter returns
 * null for any other item type.
 */
using System.Web.UI;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapLayoutItemDataBindingEventArgs : LayoutItemDataBindingEventArgs {
		public BootstrapLayoutItemDataBindingEventArgs(LayoutItem layoutItem) : base(layoutItem) { }
		public new BootstrapLayoutItem LayoutItem { get { return base.LayoutItem as BootstrapLayoutItem; } }
	}
}
