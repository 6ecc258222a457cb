/*
 * Typed trigger for IndentScroller that adds nothing to the control trigger extension.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class IndentScrollerTriggerExtension : global::System.Windows.Controls.TypedStyles.ControlTriggerExtension {
	}
}
