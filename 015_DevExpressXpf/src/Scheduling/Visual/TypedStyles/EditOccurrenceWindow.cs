/*
 * Typed style and trigger pair for EditOccurrenceWindow, inheriting every DXDialogWindow member
 * and changing only the target type.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	using System;
	using DevExpress.Xpf.Core.TypedStyles;
	using System.Windows.Markup;

	public class EditOccurrenceWindowStyle : DXDialogWindowStyle {
		protected override Type GetTargetType() {
			return typeof(EditOccurrenceWindow);
		}
	}
	public class EditOccurrenceWindowTriggerExtension : DXDialogWindowTriggerExtension { }
}
