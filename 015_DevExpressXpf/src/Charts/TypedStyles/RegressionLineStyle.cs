/*
 * Typed style for RegressionLine, derived straight from IndicatorStyle rather than a separate-pane
 * base, that adds the ValueLevel setting. ValueLevel reads and writes
 * RegressionLine.ValueLevelProperty through the inherited GetValue and SetValue. ValueLevel_Source
 * accepts a markup extension for that property.
 */
using System;

using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class RegressionLineStyle : IndicatorStyle {
		protected override System.Type GetTargetType() {
			return typeof(RegressionLine);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RegressionLine), "ValueLevel")]
		public ValueLevel ValueLevel {
			get { return GetValue<ValueLevel>(RegressionLine.ValueLevelProperty, typeof(RegressionLine)); }
			set { SetValue(RegressionLine.ValueLevelProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RegressionLine), "ValueLevel")]
		public MarkupExtension ValueLevel_Source {
			get { return GetSource_(RegressionLine.ValueLevelProperty); }
			set { SetSource(RegressionLine.ValueLevelProperty, value); ; }
		}
	}
	/// <summary>
	/// Trigger form that declares ValueLevel without a _Source twin.
	/// </summary>
	public class RegressionLineTriggerExtension : IndicatorTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RegressionLine), "ValueLevel")]
		public ValueLevel ValueLevel {
			get { return GetValue<ValueLevel>(RegressionLine.ValueLevelProperty, typeof(RegressionLine)); }
			set { SetValue(RegressionLine.ValueLevelProperty, value); }
		}
	}
}
