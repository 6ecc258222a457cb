/*
 * Style and trigger wrappers for ValueBasedView on the UserControl bases; the style only
 * retargets.
 */
namespace DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class ValueBasedViewStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(ValueBasedView); }
	}
	public class ValueBasedViewTriggerExtension : UserControlTriggerExtension {
	}
}
