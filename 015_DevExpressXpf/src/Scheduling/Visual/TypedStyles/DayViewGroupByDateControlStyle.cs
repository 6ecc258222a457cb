/*
 * Keeps every DayViewControlBase style member and targets DayViewGroupByDateControl; its trigger
 * extension adds nothing.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	public class DayViewGroupByDateControlStyle : DayViewControlBaseStyle {
		protected override System.Type GetTargetType() { return typeof(DayViewGroupByDateControl); }
	}
	public class DayViewGroupByDateControlTriggerExtension : DayViewControlBaseTriggerExtension { }
}
