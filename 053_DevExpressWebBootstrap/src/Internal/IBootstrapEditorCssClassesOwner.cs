/*
 * Exposes an editor's CSS class settings object through one read-only property.
 */
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapEditorCssClassesOwner {
		BootstrapEditorCssClassesBase CssClasses { get; }
	}
}
