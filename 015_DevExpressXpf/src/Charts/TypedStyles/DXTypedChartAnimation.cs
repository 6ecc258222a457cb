/*
 * Typed style for ChartAnimation elements: its only logic names ChartAnimation as the target type,
 * and the trigger extension adds nothing to its base.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	public class ChartAnimationStyle : ChartElementStyle {
		protected override Type GetTargetType() {
			return typeof(ChartAnimation);
		}
	}
	
	public class ChartAnimationTriggerExtension : ChartElementTriggerExtension {
	}
}
