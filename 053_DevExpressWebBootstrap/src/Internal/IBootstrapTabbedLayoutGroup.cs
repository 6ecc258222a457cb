/*
 * Tabbed layout group contract that adds CSS classes and tab page settings to the shared
 * column-span members.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapTabbedLayoutGroup : IBootstrapLayoutItemBase {
		BootstrapFormTabbedLayoutGroupCssClasses CssClasses { get; }
		BootstrapTabbedLayoutGroupTabPageSettings SettingsTabPages { get; }
	}
}
