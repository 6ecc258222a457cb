/*
 * Settable counterpart to the column-span members of IBootstrapLayoutItemBase, so callers can
 * assign each span and the row-start flag.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface ILayoutItemColSpanConfig {
		int ColSpanXs { get; set; }
		int ColSpanSm { get; set; }
		int ColSpanMd { get; set; }
		int ColSpanLg { get; set; }
		int ColSpanXl { get; set; }
		bool BeginRow { get; set; }
	}
}
