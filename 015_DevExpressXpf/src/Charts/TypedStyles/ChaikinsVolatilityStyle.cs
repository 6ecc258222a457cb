/*
 * Gives ChaikinsVolatility a typed style. The PointsCount accessors in both classes route to
 * ChaikinsVolatility.PointsCountProperty through the inherited GetValue and SetValue helpers. A
 * style value of, say, 10 is therefore kept against that dependency property, with no field in
 * these classes.
 */
using System;

using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class ChaikinsVolatilityStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override System.Type GetTargetType() {
			return typeof(ChaikinsVolatility);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChaikinsVolatility), "PointsCount")]
		public int PointsCount {
			get { return GetValue<int>(ChaikinsVolatility.PointsCountProperty, typeof(ChaikinsVolatility)); }
			set { SetValue(ChaikinsVolatility.PointsCountProperty, value); }
		}
		/// <summary>
		/// Shares ChaikinsVolatility.PointsCountProperty with PointsCount, but goes through
		/// GetSource_ and SetSource so the value can come from a markup extension.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChaikinsVolatility), "PointsCount")]
		public MarkupExtension PointsCount_Source {
			get { return GetSource_(ChaikinsVolatility.PointsCountProperty); }
			set { SetSource(ChaikinsVolatility.PointsCountProperty, value); ; }
		}
	}
	/// <summary>
	/// Repeats PointsCount for triggers and declares no _Source property.
	/// </summary>
	public class ChaikinsVolatilityTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChaikinsVolatility), "PointsCount")]
		public int PointsCount {
			get { return GetValue<int>(ChaikinsVolatility.PointsCountProperty, typeof(ChaikinsVolatility)); }
			set { SetValue(ChaikinsVolatility.PointsCountProperty, value); }
		}
	}
}
