/*
 * Typed style whose CLR properties each map onto one dependency property of BarSeries2D, so style
 * setters get compile-time types. A value property reads through GetValue, passing BarSeries2D as
 * owner type, and writes through SetValue. Its _Source twin stores a MarkupExtension under the
 * same dependency property through GetSource_ and SetSource.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup;
	
	public class BarSeries2DStyle : BarSeries2DBaseStyle {
		/// <summary>
		/// Reports BarSeries2D as the element type this style applies to.
		/// </summary>
		protected override Type GetTargetType() { return typeof(BarSeries2D); }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(BarSeries2D), "Model")]
		public Bar2DModel Model {
			get { return GetValue<Bar2DModel>(BarSeries2D.ModelProperty, typeof(BarSeries2D)); }
			set { SetValue(BarSeries2D.ModelProperty, value); }
		}
		/// <summary>
		/// Uses the same ModelProperty key as Model, but takes a MarkupExtension rather than a
		/// typed Bar2DModel.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(BarSeries2D), "Model")]
		public MarkupExtension Model_Source { get { return GetSource_(BarSeries2D.ModelProperty); } set { SetSource(BarSeries2D.ModelProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(BarSeries2D), "ShowZeroValueLabels")]
		public bool ShowZeroValueLabels {
			get { return GetValue<bool>(BarSeries2D.ShowZeroValueLabelsProperty, typeof(BarSeries2D)); }
			set { SetValue(BarSeries2D.ShowZeroValueLabelsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(BarSeries2D), "ShowZeroValueLabels")]
		public MarkupExtension ShowZeroValueLabels_Source { get { return GetSource_(BarSeries2D.ShowZeroValueLabelsProperty); } set { SetSource(BarSeries2D.ShowZeroValueLabelsProperty, value); } }
	}
}
