/*
 * Renders an item that has a navigate URL as a link with no wrapping tag. The link acts as both
 * the state owner and the content container, so the active state and CSS classes land on the
 * anchor itself.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapToolbarItemHyperLink : BootstrapToolbarItemControlBase {
		public BootstrapToolbarItemHyperLink(BootstrapToolbarItem parentItem)
			: base(parentItem) {
		}
		protected override WebControl StateOwner { get { return LinkControl; } }
		protected override WebControl ContentContainer { get { return LinkControl; } }
		protected override bool HasRootTag() {
			return false;
		}
		protected override BootstrapRenderElement[] GetLinkControlRenderElements() {
			// The shown base class returns false for IsDropDownMenuItem, so the link gets an empty
			// array of render elements.
			return IsDropDownMenuItem ? base.GetLinkControlRenderElements() : new BootstrapRenderElement[0];
		}
	}
}
