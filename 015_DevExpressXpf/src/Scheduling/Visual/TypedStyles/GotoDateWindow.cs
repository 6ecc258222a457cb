/*
 * Typed style and trigger pair for GotoDateWindow; it inherits the DXDialogWindow members and sets
 * only the target type.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	using System;
	using DevExpress.Xpf.Core.TypedStyles;
	using System.Windows.Markup;

	public class GotoDateWindowStyle : DXDialogWindowStyle {
		protected override Type GetTargetType() {
			return typeof(GotoDateWindow);
		}
	}
	public class GotoDateWindowTriggerExtension : DXDialogWindowTriggerExtension { }
}
