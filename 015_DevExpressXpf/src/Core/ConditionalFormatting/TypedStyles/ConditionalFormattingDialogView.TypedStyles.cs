/*
 * Style and trigger wrappers for ConditionalFormattingDialogView, built on the UserControl
 * wrappers; the style only retargets through GetTargetType.
 */
namespace DevExpress.Xpf.Core.ConditionalFormatting.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class ConditionalFormattingDialogViewStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(ConditionalFormattingDialogView); }
	}
	public class ConditionalFormattingDialogViewTriggerExtension : UserControlTriggerExtension {
	}
}
