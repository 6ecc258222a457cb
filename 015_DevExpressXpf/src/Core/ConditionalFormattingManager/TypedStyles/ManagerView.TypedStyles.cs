/*
 * Base wrappers for ManagerView; the ConditionalFormattingManagerView style and trigger extend
 * these two classes.
 */
namespace DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class ManagerViewStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(ManagerView); }
	}
	public class ManagerViewTriggerExtension : UserControlTriggerExtension {
	}
}
