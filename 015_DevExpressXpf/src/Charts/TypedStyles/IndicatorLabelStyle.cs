/*
 * Styles IndicatorLabel by inheriting ElementTemplate and Visible from ChartTextElementStyle. Only
 * the target type changes, and the trigger extension adds nothing.
 */
using System;

using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class IndicatorLabelStyle : ChartTextElementStyle {
		protected override System.Type GetTargetType() {
			return typeof(IndicatorLabel);
		}
	}
	public class IndicatorLabelTriggerExtension : ChartTextElementTriggerExtension {
	}
}
