/*
 * Retargets MovingAverageStyle at WeightedMovingAverage; all properties come from the base
 * classes.
 */
using System;


namespace DevExpress.Xpf.Charts.TypedStyles {
	public class WeightedMovingAverageStyle : MovingAverageStyle {
		protected override System.Type GetTargetType() {
			return typeof(WeightedMovingAverage);
		}
	}
	public class WeightedMovingAverageTriggerExtension : MovingAverageTriggerExtension {
	}
}
