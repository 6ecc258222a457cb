/*
 * Style and trigger wrappers for FormatEditorView on the UserControl bases; the style only
 * retargets.
 */
namespace DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class FormatEditorViewStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(FormatEditorView); }
	}
	public class FormatEditorViewTriggerExtension : UserControlTriggerExtension {
	}
}
