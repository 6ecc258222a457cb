/*
 * Style and trigger wrappers for CustomConditionEditorView on the UserControl bases; only
 * GetTargetType is overridden.
 */
namespace DevExpress.Xpf.Core.ConditionalFormatting.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class CustomConditionEditorViewStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(CustomConditionEditorView); }
	}
	public class CustomConditionEditorViewTriggerExtension : UserControlTriggerExtension {
	}
}
