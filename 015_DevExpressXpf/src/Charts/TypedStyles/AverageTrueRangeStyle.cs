/*
 * Typed style for AverageTrueRange indicators. The style and its trigger extension both expose
 * PointsCount as a CLR property. Its getter reads AverageTrueRange.PointsCountProperty through the
 * inherited GetValue, passing the indicator type, and its setter writes through SetValue. Setting
 * PointsCount = 14 records 14 against that dependency property.
 */
using System;

using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class AverageTrueRangeStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override System.Type GetTargetType() {
			return typeof(AverageTrueRange);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AverageTrueRange), "PointsCount")]
		public int PointsCount {
			get { return GetValue<int>(AverageTrueRange.PointsCountProperty, typeof(AverageTrueRange)); }
			set { SetValue(AverageTrueRange.PointsCountProperty, value); }
		}
		/// <summary>
		/// Targets the same dependency property as PointsCount but stores through SetSource, so
		/// XAML can give a markup extension here in place of a literal integer.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AverageTrueRange), "PointsCount")]
		public MarkupExtension PointsCount_Source {
			get { return GetSource_(AverageTrueRange.PointsCountProperty); }
			set { SetSource(AverageTrueRange.PointsCountProperty, value); ; }
		}
	}
	/// <summary>
	/// Trigger counterpart that declares only the plain PointsCount property, with no
	/// markup-extension twin.
	/// </summary>
	public class AverageTrueRangeTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AverageTrueRange), "PointsCount")]
		public int PointsCount {
			get { return GetValue<int>(AverageTrueRange.PointsCountProperty, typeof(AverageTrueRange)); }
			set { SetValue(AverageTrueRange.PointsCountProperty, value); }
		}
	}
}
