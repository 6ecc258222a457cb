/*
 * Retargets the ChartItemsControl style at FibonacciLabelItemsControl. Neither it nor its trigger
 * extension adds properties of its own.
 */
using System;

using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class FibonacciLabelItemsControlStyle : ChartItemsControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(FibonacciLabelItemsControl);
		}
	}
	public class FibonacciLabelItemsControlTriggerExtension : ChartItemsControlTriggerExtension {
	}
}
