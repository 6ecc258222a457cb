/*
 * Typed style for LineStepSeries2D that adds the InvertedStep flag to the LineSeries2DStyle
 * members, both as a typed bool and as a MarkupExtension source.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup;
	
	public class LineStepSeries2DStyle : LineSeries2DStyle {
		protected override Type GetTargetType() { return typeof(LineStepSeries2D); }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(LineStepSeries2D), "InvertedStep")]
		public bool InvertedStep {
			get { return GetValue<bool>(LineStepSeries2D.InvertedStepProperty, typeof(LineStepSeries2D)); }
			set { SetValue(LineStepSeries2D.InvertedStepProperty, value); }
		}
		/// <summary>
		/// Shares InvertedStepProperty with InvertedStep, so both members address one dependency
		/// property.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(LineStepSeries2D), "InvertedStep")]
		public MarkupExtension InvertedStep_Source { get { return GetSource_(LineStepSeries2D.InvertedStepProperty); } set { SetSource(LineStepSeries2D.InvertedStepProperty, value); } }
	}
}
