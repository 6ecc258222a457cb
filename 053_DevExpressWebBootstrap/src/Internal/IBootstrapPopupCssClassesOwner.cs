/*
 * Exposes popup control CSS class settings through one read-only property.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapPopupCssClassesOwner {
		BootstrapPopupControlCssClasses CssClasses { get; }
	}
}
