/*
 * Exposes a list box templates client render helper through one read-only property.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapListBoxTemplatesContainerOwner {
		BootstrapListBoxTemplatesClientRenderHelper ClientRenderHelper {get;}
	}
}
