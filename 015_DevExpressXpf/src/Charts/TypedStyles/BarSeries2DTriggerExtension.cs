/*
 * Trigger counterpart of BarSeries2DStyle, with the same typed Model and ShowZeroValueLabels
 * properties keyed by BarSeries2D dependency properties. It has no _Source twins, so through this
 * class trigger values are given only as typed values.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class BarSeries2DTriggerExtension : BarSeries2DBaseTriggerExtension {
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(BarSeries2D), "Model")]
		public Bar2DModel Model {
			get { return GetValue<Bar2DModel>(BarSeries2D.ModelProperty, typeof(BarSeries2D)); }
			set { SetValue(BarSeries2D.ModelProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(BarSeries2D), "ShowZeroValueLabels")]
		public bool ShowZeroValueLabels {
			get { return GetValue<bool>(BarSeries2D.ShowZeroValueLabelsProperty, typeof(BarSeries2D)); }
			set { SetValue(BarSeries2D.ShowZeroValueLabelsProperty, value); }
		}
	}
}
