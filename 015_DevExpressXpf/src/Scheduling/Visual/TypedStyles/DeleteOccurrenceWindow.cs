/*
 * Typed style and trigger pair for DeleteOccurrenceWindow, inheriting every DXDialogWindow member
 * and changing only the target type.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	using System;
	using DevExpress.Xpf.Core.TypedStyles;
	using System.Windows.Markup;

	public class DeleteOccurrenceWindowStyle : DXDialogWindowStyle {
		protected override Type GetTargetType() {
			return typeof(DeleteOccurrenceWindow);
		}
	}
	public class DeleteOccurrenceWindowTriggerExtension : DXDialogWindowTriggerExtension { }
}
