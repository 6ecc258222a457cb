/*
 * Contract with one settable flag for whether a hyperlink column shows its URL as display text.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapGridHyperLinkColumn {
		bool ShowUrlAsDisplayText { get; set; }
	}
}
