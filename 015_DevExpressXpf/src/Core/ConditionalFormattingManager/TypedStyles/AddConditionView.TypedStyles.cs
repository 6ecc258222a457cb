/*
 * Style and trigger wrappers for AddConditionView on the UserControl bases; the style only
 * retargets.
 */
namespace DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class AddConditionViewStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(AddConditionView); }
	}
	public class AddConditionViewTriggerExtension : UserControlTriggerExtension {
	}
}
