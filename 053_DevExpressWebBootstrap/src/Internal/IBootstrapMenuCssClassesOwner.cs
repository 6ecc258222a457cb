/*
 * Exposes a menu's CSS class settings object through one read-only property.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapMenuCssClassesOwner {
		BootstrapMenuCssClassesBase CssClasses { get;  }
	}
}
