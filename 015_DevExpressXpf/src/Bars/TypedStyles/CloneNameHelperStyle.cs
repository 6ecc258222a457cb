/*
 * Declares a style and a trigger extension for CloneNameHelper that add no members.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Bars.TypedStyles {
	public class CloneNameHelperStyle : TypedStyleBase {
	}

	public class CloneNameHelperTriggerExtension : TypedTriggerBaseExtension {
	}
}
