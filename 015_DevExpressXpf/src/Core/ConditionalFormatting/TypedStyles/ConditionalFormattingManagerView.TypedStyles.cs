/*
 * Retargets the shared ManagerView wrappers to ConditionalFormattingManagerView, so these classes
 * inherit whatever ManagerViewStyle and its trigger expose and add nothing.
 */
namespace DevExpress.Xpf.Core.ConditionalFormatting.TypedStyles {
	public class ConditionalFormattingManagerViewStyle : DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles.ManagerViewStyle {
		protected override System.Type GetTargetType() { return typeof(ConditionalFormattingManagerView); }
	}
	public class ConditionalFormattingManagerViewTriggerExtension : DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles.ManagerViewTriggerExtension {
	}
}
