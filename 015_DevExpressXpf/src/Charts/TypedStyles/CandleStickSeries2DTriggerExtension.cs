/*
 * Adds CandleWidth, Model and FillMode to the FinancialSeries2D trigger properties for
 * CandleStickSeries2D. Each property forwards to GetValue/SetValue with the matching
 * CandleStickSeries2D dependency-property field and the series type. This file declares no style
 * class and no MarkupExtension source accessors.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	public class CandleStickSeries2DTriggerExtension : FinancialSeries2DTriggerExtension {
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(CandleStickSeries2D), "CandleWidth")]
		public double CandleWidth {
			get { return this.GetValue<double>(CandleStickSeries2D.CandleWidthProperty, typeof(CandleStickSeries2D)); }
			set { this.SetValue(CandleStickSeries2D.CandleWidthProperty, value); }
		}
		/// <summary>
		/// Model is typed CandleStick2DModel and keyed on CandleStickSeries2D.ModelProperty.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(CandleStickSeries2D), "Model")]
		public DevExpress.Xpf.Charts.CandleStick2DModel Model {
			get { return this.GetValue<DevExpress.Xpf.Charts.CandleStick2DModel>(CandleStickSeries2D.ModelProperty, typeof(CandleStickSeries2D)); }
			set { this.SetValue(CandleStickSeries2D.ModelProperty, value); }
		}
		/// <summary>
		/// FillMode is grouped under "Behavior" while the other two properties are under
		/// "Presentation"; the grouping affects only property editors.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(CandleStickSeries2D), "FillMode")]
		public DevExpress.Xpf.Charts.CandleStickFillMode FillMode {
			get { return this.GetValue<DevExpress.Xpf.Charts.CandleStickFillMode>(CandleStickSeries2D.FillModeProperty, typeof(CandleStickSeries2D)); }
			set { this.SetValue(CandleStickSeries2D.FillModeProperty, value); }
		}
	}
}
