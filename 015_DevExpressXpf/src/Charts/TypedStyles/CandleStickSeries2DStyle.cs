/*
 * Retargets the financial-series style to candlestick 2D series and adds three candlestick
 * settings: candle width, drawing model and fill mode. Each is offered as a typed value plus a
 * markup-extension source for the same dependency property. The open, high, low and close data
 * members and values come from FinancialSeries2DStyle.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class CandleStickSeries2DStyle : FinancialSeries2DStyle {
		/// <summary>
		/// Overrides the FinancialSeries2D target of the parent style with CandleStickSeries2D.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(CandleStickSeries2D);
		}
			/// <summary>
			/// A double, passed with CandleStickSeries2D as owner type, as is every member declared
			/// in this class.
			/// </summary>
			[DXTypedStyleDescription(typeof(CandleStickSeries2D), "CandleWidth"), System.ComponentModel.Category("Presentation")]
		public double CandleWidth {
			get {return GetValue<double>(CandleStickSeries2D.CandleWidthProperty, typeof(CandleStickSeries2D)); }
			set { SetValue(CandleStickSeries2D.CandleWidthProperty, value); }
		}
		/// <summary>
		/// Each _Source member addresses the same dependency property as its typed twin but takes a
		/// markup extension, so the setting can be given as an extension instead of a literal.
		/// </summary>
		[DXTypedStyleDescription(typeof(CandleStickSeries2D), "CandleWidth"), System.ComponentModel.Category("Presentation")]
		public MarkupExtension CandleWidth_Source {
			get { return GetSource_(CandleStickSeries2D.CandleWidthProperty); }
			set { SetSource(CandleStickSeries2D.CandleWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CandleStickSeries2D), "Model"), System.ComponentModel.Category("Presentation")]
		public CandleStick2DModel Model {
			get {return GetValue<CandleStick2DModel>(CandleStickSeries2D.ModelProperty, typeof(CandleStickSeries2D)); }
			set { SetValue(CandleStickSeries2D.ModelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CandleStickSeries2D), "Model"), System.ComponentModel.Category("Presentation")]
		public MarkupExtension Model_Source {
			get { return GetSource_(CandleStickSeries2D.ModelProperty); }
			set { SetSource(CandleStickSeries2D.ModelProperty, value); }
		}
		/// <summary>
		/// Sits in the Behavior category, while width and model are grouped under Presentation.
		/// </summary>
		[DXTypedStyleDescription(typeof(CandleStickSeries2D), "FillMode"), System.ComponentModel.Category("Behavior")]
		public CandleStickFillMode FillMode {
			get {return GetValue<CandleStickFillMode>(CandleStickSeries2D.FillModeProperty, typeof(CandleStickSeries2D)); }
			set { SetValue(CandleStickSeries2D.FillModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CandleStickSeries2D), "FillMode"), System.ComponentModel.Category("Behavior")]
		public MarkupExtension FillMode_Source {
			get { return GetSource_(CandleStickSeries2D.FillModeProperty); }
			set { SetSource(CandleStickSeries2D.FillModeProperty, value); }
		}
		
	}
	
}
