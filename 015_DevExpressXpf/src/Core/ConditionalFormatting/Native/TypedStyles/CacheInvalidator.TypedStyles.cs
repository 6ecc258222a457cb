/*
 * Style and trigger wrappers for CacheInvalidator; the style only retargets itself through
 * GetTargetType and adds no properties.
 */
namespace DevExpress.Xpf.Core.ConditionalFormatting.Native.TypedStyles {
	using System.Windows.TypedStyles;
	public class CacheInvalidatorStyle : FrameworkElementStyle {
		protected override System.Type GetTargetType() { return typeof(CacheInvalidator); }
	}
	public class CacheInvalidatorTriggerExtension : FrameworkElementTriggerExtension {
	}
}
