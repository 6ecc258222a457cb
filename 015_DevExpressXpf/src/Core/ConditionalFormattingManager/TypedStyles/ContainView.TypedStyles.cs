/*
 * Style and trigger wrappers for ContainView on the UserControl bases; only GetTargetType is
 * overridden.
 */
namespace DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class ContainViewStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(ContainView); }
	}
	public class ContainViewTriggerExtension : UserControlTriggerExtension {
	}
}
