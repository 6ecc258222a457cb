/*
 * Trigger extension for LineStepSeries2D that adds a typed InvertedStep flag, keyed by
 * LineStepSeries2D.InvertedStepProperty, to the LineSeries2DTriggerExtension members.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class LineStepSeries2DTriggerExtension : LineSeries2DTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(LineStepSeries2D), "InvertedStep")]
		public bool InvertedStep {
			get { return GetValue<bool>(LineStepSeries2D.InvertedStepProperty, typeof(LineStepSeries2D)); }
			set { SetValue(LineStepSeries2D.InvertedStepProperty, value); }
		}
	}
}
