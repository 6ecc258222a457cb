/*
 * Holds two read-only contracts: one exposes the grid, editor, pager and form layout CSS class
 * sets, and the other exposes a column's CSS classes and header badge.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapGridCssClassesOwner {
		BootstrapGridCssClasses CssClasses { get; }
		BootstrapGridEditorCssClasses CssClassesEditor { get; }
		BootstrapGridPagerCssClasses CssClassesPager { get; }
		BootstrapFormLayoutCssClasses CssClassesFormLayout { get; }
	}
	public interface IBootstrapGridViewColumn {
		BootstrapGridViewColumnCssClasses CssClasses { get; }
		BootstrapBadgeProperties HeaderBadge { get; }
	}
}
