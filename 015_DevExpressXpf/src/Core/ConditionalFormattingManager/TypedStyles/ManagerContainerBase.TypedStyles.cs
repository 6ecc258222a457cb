/*
 * Base wrappers for ManagerContainerBase on the WPF Control wrappers; the grid and preview
 * container wrappers derive from these.
 */
namespace DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class ManagerContainerBaseStyle : ControlStyle {
		protected override System.Type GetTargetType() { return typeof(ManagerContainerBase); }
	}
	public class ManagerContainerBaseTriggerExtension : ControlTriggerExtension {
	}
}
