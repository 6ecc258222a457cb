/*
 * Data-bound event arguments carrying the item and its nested control value; the item is exposed
 * as BootstrapLayoutItem, or as null when it is another type.
 */
using System.Web.UI;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapLayoutItemDataBoundEventArgs : LayoutItemDataBoundEventArgs {
		public BootstrapLayoutItemDataBoundEventArgs(LayoutItem layoutItem, object nestedControlValue)
			: base(layoutItem, nestedControlValue) {
		}
		public new BootstrapLayoutItem LayoutItem { get { return base.LayoutItem as BootstrapLayoutItem; } }
	}
}
