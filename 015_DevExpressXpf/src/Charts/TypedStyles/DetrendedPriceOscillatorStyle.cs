/*
 * Typed style for DetrendedPriceOscillator with two dependency-property-backed settings,
 * PointsCount and ValueLevel. Each plain property reads through the inherited GetValue, with
 * DetrendedPriceOscillator as owner type, and writes through SetValue. Each _Source twin routes a
 * markup extension to the same property through SetSource.
 */
using System;

using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class DetrendedPriceOscillatorStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override System.Type GetTargetType() {
			return typeof(DetrendedPriceOscillator);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DetrendedPriceOscillator), "PointsCount")]
		public int PointsCount {
			get { return GetValue<int>(DetrendedPriceOscillator.PointsCountProperty, typeof(DetrendedPriceOscillator)); }
			set { SetValue(DetrendedPriceOscillator.PointsCountProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DetrendedPriceOscillator), "PointsCount")]
		public MarkupExtension PointsCount_Source {
			get { return GetSource_(DetrendedPriceOscillator.PointsCountProperty); }
			set { SetSource(DetrendedPriceOscillator.PointsCountProperty, value); ; }
		}
		/// <summary>
		/// ValueLevel uses the type of the same name both as property type and as GetValue's type
		/// argument, so a read returns that type directly rather than object.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DetrendedPriceOscillator), "ValueLevel")]
		public ValueLevel ValueLevel {
			get { return GetValue<ValueLevel>(DetrendedPriceOscillator.ValueLevelProperty, typeof(DetrendedPriceOscillator)); }
			set { SetValue(DetrendedPriceOscillator.ValueLevelProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of ValueLevel; it writes to
		/// DetrendedPriceOscillator.ValueLevelProperty just as the plain setter does.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DetrendedPriceOscillator), "ValueLevel")]
		public MarkupExtension ValueLevel_Source {
			get { return GetSource_(DetrendedPriceOscillator.ValueLevelProperty); }
			set { SetSource(DetrendedPriceOscillator.ValueLevelProperty, value); ; }
		}
	}
}
