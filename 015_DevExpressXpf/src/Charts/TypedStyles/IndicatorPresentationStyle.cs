/*
 * Retargets ChartElementBaseStyle at IndicatorPresentation; the style and its trigger extension
 * are otherwise empty.
 */
using System;

using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class IndicatorPresentationStyle : ChartElementBaseStyle {
		protected override System.Type GetTargetType() {
			return typeof(IndicatorPresentation);
		}
	}
	public class IndicatorPresentationTriggerExtension : ChartElementBaseTriggerExtension {
	}
}
