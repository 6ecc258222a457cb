/*
 * Exposes tab control CSS class settings through one read-only property.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapTabControlCssClassesOwner {
		BootstrapTabControlCssClasses CssClasses { get; }
	}
}
