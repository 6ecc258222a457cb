/*
 * Typed styles that only set a target type, for series label presentations.
 * StackedBarTotalLabelPresentationStyle narrows SeriesLabelPresentationBaseStyle, while the
 * connector presentation style derives directly from ChartElementBaseStyle, outside the label
 * presentation chain. The trigger extensions mirror these bases and add no members.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;
using System;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class SeriesLabelPresentationBaseStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() { return typeof(SeriesLabelPresentationBase); }
	}
	public class SeriesLabelPresentationBaseTriggerExtension : ChartElementBaseTriggerExtension {
	}
	public class StackedBarTotalLabelPresentationStyle : SeriesLabelPresentationBaseStyle {
		protected override Type GetTargetType() { return typeof(StackedBarTotalLabelPresentation); }
	}
	public class StackedBarTotalLabelPresentationTriggerExtension : SeriesLabelPresentationBaseTriggerExtension {
	}
	public class StackedBarTotalLabelConnectorPresentationStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() { return typeof(StackedBarTotalLabelConnectorPresentation); }
	}
	public class StackedBarTotalLabelConnectorPresentationTriggerExtension : ChartElementBaseTriggerExtension {
	}
}
