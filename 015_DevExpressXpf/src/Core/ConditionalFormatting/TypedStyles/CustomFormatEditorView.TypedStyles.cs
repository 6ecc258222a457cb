/*
 * Style and trigger wrappers for CustomFormatEditorView on the UserControl bases; only the target
 * type changes.
 */
namespace DevExpress.Xpf.Core.ConditionalFormatting.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class CustomFormatEditorViewStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(CustomFormatEditorView); }
	}
	public class CustomFormatEditorViewTriggerExtension : UserControlTriggerExtension {
	}
}
