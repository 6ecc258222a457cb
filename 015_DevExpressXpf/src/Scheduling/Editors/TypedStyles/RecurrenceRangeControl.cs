/*
 * Points a typed style at RecurrenceRangeControl, keeping the base recurrence-info style's
 * setters; the trigger extension adds nothing of its own.
 */
namespace DevExpress.Xpf.Scheduling.Editors.TypedStyles {
	public class RecurrenceRangeControlStyle : RecurrenceInfoControlBaseStyle {
		protected override System.Type GetTargetType() {
			return typeof(RecurrenceRangeControl);
		}
	}
	public class RecurrenceRangeControlTriggerExtension : RecurrenceInfoControlBaseTriggerExtension {
	}
}
