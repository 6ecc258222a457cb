/*
 * Points the chart items panel base style at IndicatorElementsPanel, adding no properties; the
 * trigger extension is empty too.
 */
using System;

using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class IndicatorElementsPanelStyle : ChartItemsPanelBaseStyle {
		protected override System.Type GetTargetType() {
			return typeof(IndicatorElementsPanel);
		}
	}
	public class IndicatorElementsPanelTriggerExtension : ChartItemsPanelBaseTriggerExtension {
	}
}
