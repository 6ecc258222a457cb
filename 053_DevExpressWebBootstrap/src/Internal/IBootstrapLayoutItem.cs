/*
 * Layout item contract that adds help text and caption positions and CSS classes to a base
 * contract of column spans and a row-start flag.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapLayoutItem : IBootstrapLayoutItemBase {
		BootstrapLayoutItemHelpTextPosition HelpTextPosition { get; }
		BootstrapLayoutItemCaptionPosition CaptionPosition { get; }
		BootstrapFormLayoutItemCssClasses CssClasses { get; }
	}
	/// <summary>
	/// This base is also inherited by the group and tabbed group contracts.
	/// </summary>
	public interface IBootstrapLayoutItemBase {
		int ColSpanXs { get; }
		int ColSpanSm { get; }
		int ColSpanMd { get; }
		int ColSpanLg { get; }
		int ColSpanXl { get; }
		int DefaultColSpanMd { get; }
		bool BeginRow { get; }
	}
}
