/*
 * Typed style and trigger pair for ScrollPanelBase, built on the rotatable panel pair and adding
 * only the target type.
 */
namespace DevExpress.Xpf.Scheduling.Panels.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Markup;
	using System.Windows;

	public class ScrollPanelBaseStyle : RotatablePanelBaseStyle {
		protected override Type GetTargetType() {
			return typeof(ScrollPanelBase);
		}
	}
	public class ScrollPanelBaseTriggerExtension : RotatablePanelBaseTriggerExtension { }
}
