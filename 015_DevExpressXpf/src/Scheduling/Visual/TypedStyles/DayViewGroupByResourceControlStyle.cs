/*
 * Keeps every DayViewControlBase style member and targets DayViewGroupByResourceControl; its
 * trigger extension adds nothing.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	public class DayViewGroupByResourceControlStyle : DayViewControlBaseStyle {
		protected override System.Type GetTargetType() { return typeof(DayViewGroupByResourceControl); }
	}
	public class DayViewGroupByResourceControlTriggerExtension : DayViewControlBaseTriggerExtension { }
}
