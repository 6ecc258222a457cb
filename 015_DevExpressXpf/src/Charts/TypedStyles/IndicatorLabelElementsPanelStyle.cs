/*
 * Aims the chart items panel base style at IndicatorLabelElementsPanel. The style and its trigger
 * extension add no properties.
 */
using System;

using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class IndicatorLabelElementsPanelStyle : ChartItemsPanelBaseStyle {
		protected override System.Type GetTargetType() {
			return typeof(IndicatorLabelElementsPanel);
		}
	}
	public class IndicatorLabelElementsPanelTriggerExtension : ChartItemsPanelBaseTriggerExtension {
	}
}
