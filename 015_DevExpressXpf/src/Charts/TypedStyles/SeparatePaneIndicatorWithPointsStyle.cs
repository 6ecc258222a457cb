/*
 * Intermediate style targeting SeparatePaneIndicatorWithPoints. The point-count indicator styles
 * derive from it, though it declares no properties itself.
 */
using System;


namespace DevExpress.Xpf.Charts.TypedStyles {
	public class SeparatePaneIndicatorWithPointsStyle : SeparatePaneIndicatorStyle {
		protected override System.Type GetTargetType() {
			return typeof(SeparatePaneIndicatorWithPoints);
		}
	}
	public class SeparatePaneIndicatorWithPointsTriggerExtension : SeparatePaneIndicatorTriggerExtension {
	}
}
