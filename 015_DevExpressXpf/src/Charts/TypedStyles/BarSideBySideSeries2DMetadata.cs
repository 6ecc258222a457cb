/*
 * Adds LabelPosition to the BarSeries2D style and trigger extension for BarSideBySideSeries2D.
 * Both classes read and write through the inherited GetValue/SetValue helpers, keyed by
 * BarSideBySideSeries2D.LabelPositionProperty. The style also offers a MarkupExtension source for
 * that same key.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	public class BarSideBySideSeries2DStyle : BarSeries2DStyle {
		/// <summary>
		/// Overrides the target type inherited from BarSeries2DStyle with BarSideBySideSeries2D.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(BarSideBySideSeries2D); }
		
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(BarSideBySideSeries2D), "LabelPosition")]
		public DevExpress.Xpf.Charts.Bar2DLabelPosition LabelPosition {
			get { return this.GetValue<DevExpress.Xpf.Charts.Bar2DLabelPosition>(BarSideBySideSeries2D.LabelPositionProperty, typeof(BarSideBySideSeries2D)); }
			set { this.SetValue(BarSideBySideSeries2D.LabelPositionProperty, value); }
		}
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(BarSideBySideSeries2D), "LabelPosition")]
		public MarkupExtension LabelPosition_Source {
			get { return this.GetSource_(BarSideBySideSeries2D.LabelPositionProperty); }
			set { this.SetSource(BarSideBySideSeries2D.LabelPositionProperty, value); }
		}
	}
	/// <summary>
	/// Exposes LabelPosition as a literal value only; the trigger class has no _Source form.
	/// </summary>
	public class BarSideBySideSeries2DTriggerExtension : BarSeries2DTriggerExtension {
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(BarSideBySideSeries2D), "LabelPosition")]
		public DevExpress.Xpf.Charts.Bar2DLabelPosition LabelPosition {
			get { return this.GetValue<DevExpress.Xpf.Charts.Bar2DLabelPosition>(BarSideBySideSeries2D.LabelPositionProperty, typeof(BarSideBySideSeries2D)); }
			set { this.SetValue(BarSideBySideSeries2D.LabelPositionProperty, value); }
		}
	}
}
