/*
 * Style and trigger wrappers for ProductPreloadingWindow on the WPF Window wrappers; the style
 * only retargets.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
	using System.Windows.TypedStyles;
	public class ProductPreloadingWindowStyle : WindowStyle {
		protected override System.Type GetTargetType() { return typeof(ProductPreloadingWindow); }
	}
	public class ProductPreloadingWindowTriggerExtension : WindowTriggerExtension {
	}
}
