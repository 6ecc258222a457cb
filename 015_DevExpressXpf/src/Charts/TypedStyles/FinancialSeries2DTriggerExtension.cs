/*
 * Trigger-side counterpart of FinancialSeries2DStyle, deriving from XYSeries2DTriggerExtension. It
 * carries the same settings as typed members only, with no markup-extension sources. These are
 * data-member strings for open, high, low and close, the four values, point animation, reduction
 * options and the obsolete value to display. Each member passes the same FinancialSeries2D
 * dependency property and owner type as its style counterpart, so styles and triggers built from
 * these classes address the same series properties.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class FinancialSeries2DTriggerExtension : XYSeries2DTriggerExtension {
			/// <summary>
			/// The four DataMember strings sit in the Data category in the order close, high, low,
			/// open, matching the style class.
			/// </summary>
			[DXTypedStyleDescription(typeof(FinancialSeries2D), "CloseValueDataMember"), System.ComponentModel.Category("Data")]
		public string CloseValueDataMember {
			get {return GetValue<string>(FinancialSeries2D.CloseValueDataMemberProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.CloseValueDataMemberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "HighValueDataMember"), System.ComponentModel.Category("Data")]
		public string HighValueDataMember {
			get {return GetValue<string>(FinancialSeries2D.HighValueDataMemberProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.HighValueDataMemberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "LowValueDataMember"), System.ComponentModel.Category("Data")]
		public string LowValueDataMember {
			get {return GetValue<string>(FinancialSeries2D.LowValueDataMemberProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.LowValueDataMemberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "OpenValueDataMember"), System.ComponentModel.Category("Data")]
		public string OpenValueDataMember {
			get {return GetValue<string>(FinancialSeries2D.OpenValueDataMemberProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.OpenValueDataMemberProperty, value); }
		}
		/// <summary>
		/// Accepts any Stock2DAnimationBase-derived animation, as the style's PointAnimation does.
		/// </summary>
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "PointAnimation"), System.ComponentModel.Category("Animation")]
		public Stock2DAnimationBase PointAnimation {
			get {return GetValue<Stock2DAnimationBase>(FinancialSeries2D.PointAnimationProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.PointAnimationProperty, value); }
		}
		/// <summary>
		/// Behavior category; like every member here, it is read with typeof(FinancialSeries2D) as
		/// owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "ReductionOptions"), System.ComponentModel.Category("Behavior")]
		public ReductionStockOptions ReductionOptions {
			get {return GetValue<ReductionStockOptions>(FinancialSeries2D.ReductionOptionsProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.ReductionOptionsProperty, value); }
		}
		/// <summary>
		/// Values are doubles read through GetValue&lt;double&gt;; the four share the Data category
		/// with the data-member strings.
		/// </summary>
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "CloseValue"), System.ComponentModel.Category("Data")]
		public double CloseValue {
			get {return GetValue<double>(FinancialSeries2D.CloseValueProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.CloseValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "HighValue"), System.ComponentModel.Category("Data")]
		public double HighValue {
			get {return GetValue<double>(FinancialSeries2D.HighValueProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.HighValueProperty, value); }
		}
		/// <summary>
		/// Low and high use separate dependency properties on FinancialSeries2D, each passed with
		/// the same owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "LowValue"), System.ComponentModel.Category("Data")]
		public double LowValue {
			get {return GetValue<double>(FinancialSeries2D.LowValueProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.LowValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "OpenValue"), System.ComponentModel.Category("Data")]
		public double OpenValue {
			get {return GetValue<double>(FinancialSeries2D.OpenValueProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.OpenValueProperty, value); }
		}
		/// <summary>
		/// Obsolete with the error flag false, so uses compile with a warning. It is hidden from
		/// property grids and code completion, and its message directs callers to
		/// SeriesLabel.TextPattern.
		/// </summary>
		[System.Obsolete("The ValueToDisplay property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false), DXTypedStyleDescription(typeof(FinancialSeries2D), "ValueToDisplay"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public StockLevel ValueToDisplay {
			get {return GetValue<StockLevel>(FinancialSeries2D.ValueToDisplayProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.ValueToDisplayProperty, value); }
		}
		
	}
	
}
