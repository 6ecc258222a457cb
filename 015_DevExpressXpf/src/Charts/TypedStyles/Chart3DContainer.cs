/*
 * Typed style that only names Chart3DContainer as its target type; the trigger extension adds
 * nothing to its base.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;
using System;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class Chart3DContainerStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() { return typeof(Chart3DContainer); }
	}
	public class Chart3DContainerTriggerExtension : ChartElementBaseTriggerExtension {
	}
}
