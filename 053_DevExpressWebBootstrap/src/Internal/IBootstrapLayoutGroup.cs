/*
 * Layout group contract that adds CSS classes and a decoration to the shared column-span members.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapLayoutGroup : IBootstrapLayoutItemBase {
		BootstrapFormLayoutGroupCssClasses CssClasses { get; }
		BootstrapLayoutGroupDecoration Decoration { get; }
	}
}
