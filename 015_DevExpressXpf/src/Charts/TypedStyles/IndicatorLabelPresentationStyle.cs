/*
 * Retargets ChartElementBaseStyle at IndicatorLabelPresentation; no properties are declared in
 * either class.
 */
using System;

using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class IndicatorLabelPresentationStyle : ChartElementBaseStyle {
		protected override System.Type GetTargetType() {
			return typeof(IndicatorLabelPresentation);
		}
	}
	public class IndicatorLabelPresentationTriggerExtension : ChartElementBaseTriggerExtension {
	}
}
