/*
 * Typed style and trigger pair for TimeRulerWindow; it inherits the DXDialogWindow members and
 * sets only the target type.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	using System;
	using DevExpress.Xpf.Core.TypedStyles;
	using System.Windows.Markup;

	public class TimeRulerWindowStyle : DXDialogWindowStyle {
		protected override Type GetTargetType() {
			return typeof(TimeRulerWindow);
		}
	}
	public class TimeRulerWindowTriggerExtension : DXDialogWindowTriggerExtension { }
}
