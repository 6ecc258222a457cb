/*
 * Retargets ChartItemsControlStyle at IndicatorItemsControl; neither class declares properties of
 * its own.
 */
using System;

using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class IndicatorItemsControlStyle : ChartItemsControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(IndicatorItemsControl);
		}
	}
	public class IndicatorItemsControlTriggerExtension : ChartItemsControlTriggerExtension {
	}
}
