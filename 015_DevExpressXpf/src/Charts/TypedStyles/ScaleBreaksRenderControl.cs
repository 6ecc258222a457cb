/*
 * Connects a typed style and trigger to the scale breaks render control. Only the target type is
 * supplied here.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;

	using DevExpress.Xpf.TypedStyles;

	public class ScaleBreaksRenderControlStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() { return typeof(ScaleBreaksRenderControl); }

	}

	public class ScaleBreaksRenderControlTriggerExtension : ChartElementBaseTriggerExtension {
	}
}
