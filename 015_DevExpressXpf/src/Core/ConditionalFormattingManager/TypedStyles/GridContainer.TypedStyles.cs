/*
 * Retargets the manager container base wrappers to GridContainer without adding properties.
 */
namespace DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles {
	public class GridContainerStyle : ManagerContainerBaseStyle {
		protected override System.Type GetTargetType() { return typeof(GridContainer); }
	}
	public class GridContainerTriggerExtension : ManagerContainerBaseTriggerExtension {
	}
}
