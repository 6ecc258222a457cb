/*
 * Typed style for 2D financial series, layered on XYSeries2DStyle and extended by
 * CandleStickSeries2DStyle. It exposes three groups of settings. The first group holds data-member
 * strings for open, high, low and close, and the second holds those four values as doubles. The
 * third covers point animation, data reduction and the obsolete value-to-display choice. Every
 * setting appears twice, as a typed member and as a _Source member taking a markup extension. Both
 * forms address the same FinancialSeries2D dependency property, so either can set a given setting
 * in a style.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class FinancialSeries2DStyle : XYSeries2DStyle {
		/// <summary>
		/// Returns FinancialSeries2D; CandleStickSeries2DStyle overrides this again, so a derived
		/// style targets its more specific series type.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(FinancialSeries2D);
		}
			/// <summary>
			/// The four string members ending in DataMember hold close, high, low and open entries
			/// as text, while the double members further down hold the same four as numbers; all
			/// eight sit in the Data category.
			/// </summary>
			[DXTypedStyleDescription(typeof(FinancialSeries2D), "CloseValueDataMember"), System.ComponentModel.Category("Data")]
		public string CloseValueDataMember {
			get {return GetValue<string>(FinancialSeries2D.CloseValueDataMemberProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.CloseValueDataMemberProperty, value); }
		}
		/// <summary>
		/// Passes the extension to SetSource and reads it back with GetSource_, both keyed by the
		/// same property as CloseValueDataMember, so an extension source and a literal address one
		/// setting.
		/// </summary>
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "CloseValueDataMember"), System.ComponentModel.Category("Data")]
		public MarkupExtension CloseValueDataMember_Source {
			get { return GetSource_(FinancialSeries2D.CloseValueDataMemberProperty); }
			set { SetSource(FinancialSeries2D.CloseValueDataMemberProperty, value); }
		}
		/// <summary>
		/// High, low and open data members follow the same pattern as the close one, each with its
		/// own FinancialSeries2D dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "HighValueDataMember"), System.ComponentModel.Category("Data")]
		public string HighValueDataMember {
			get {return GetValue<string>(FinancialSeries2D.HighValueDataMemberProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.HighValueDataMemberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "HighValueDataMember"), System.ComponentModel.Category("Data")]
		public MarkupExtension HighValueDataMember_Source {
			get { return GetSource_(FinancialSeries2D.HighValueDataMemberProperty); }
			set { SetSource(FinancialSeries2D.HighValueDataMemberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "LowValueDataMember"), System.ComponentModel.Category("Data")]
		public string LowValueDataMember {
			get {return GetValue<string>(FinancialSeries2D.LowValueDataMemberProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.LowValueDataMemberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "LowValueDataMember"), System.ComponentModel.Category("Data")]
		public MarkupExtension LowValueDataMember_Source {
			get { return GetSource_(FinancialSeries2D.LowValueDataMemberProperty); }
			set { SetSource(FinancialSeries2D.LowValueDataMemberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "OpenValueDataMember"), System.ComponentModel.Category("Data")]
		public string OpenValueDataMember {
			get {return GetValue<string>(FinancialSeries2D.OpenValueDataMemberProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.OpenValueDataMemberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "OpenValueDataMember"), System.ComponentModel.Category("Data")]
		public MarkupExtension OpenValueDataMember_Source {
			get { return GetSource_(FinancialSeries2D.OpenValueDataMemberProperty); }
			set { SetSource(FinancialSeries2D.OpenValueDataMemberProperty, value); }
		}
		/// <summary>
		/// Typed as Stock2DAnimationBase, so any animation derived from that base can be assigned;
		/// with its source twin it forms the only Animation-category entries in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "PointAnimation"), System.ComponentModel.Category("Animation")]
		public Stock2DAnimationBase PointAnimation {
			get {return GetValue<Stock2DAnimationBase>(FinancialSeries2D.PointAnimationProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.PointAnimationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "PointAnimation"), System.ComponentModel.Category("Animation")]
		public MarkupExtension PointAnimation_Source {
			get { return GetSource_(FinancialSeries2D.PointAnimationProperty); }
			set { SetSource(FinancialSeries2D.PointAnimationProperty, value); }
		}
		/// <summary>
		/// Takes a ReductionStockOptions object and falls in the Behavior category, apart from the
		/// data members.
		/// </summary>
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "ReductionOptions"), System.ComponentModel.Category("Behavior")]
		public ReductionStockOptions ReductionOptions {
			get {return GetValue<ReductionStockOptions>(FinancialSeries2D.ReductionOptionsProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.ReductionOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "ReductionOptions"), System.ComponentModel.Category("Behavior")]
		public MarkupExtension ReductionOptions_Source {
			get { return GetSource_(FinancialSeries2D.ReductionOptionsProperty); }
			set { SetSource(FinancialSeries2D.ReductionOptionsProperty, value); }
		}
			/// <summary>
			/// Close, high, low and open values are doubles read through GetValue&lt;double&gt;;
			/// they share the Data category with the data-member strings above.
			/// </summary>
			[DXTypedStyleDescription(typeof(FinancialSeries2D), "CloseValue"), System.ComponentModel.Category("Data")]
		public double CloseValue {
			get {return GetValue<double>(FinancialSeries2D.CloseValueProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.CloseValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "CloseValue"), System.ComponentModel.Category("Data")]
		public MarkupExtension CloseValue_Source {
			get { return GetSource_(FinancialSeries2D.CloseValueProperty); }
			set { SetSource(FinancialSeries2D.CloseValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "HighValue"), System.ComponentModel.Category("Data")]
		public double HighValue {
			get {return GetValue<double>(FinancialSeries2D.HighValueProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.HighValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "HighValue"), System.ComponentModel.Category("Data")]
		public MarkupExtension HighValue_Source {
			get { return GetSource_(FinancialSeries2D.HighValueProperty); }
			set { SetSource(FinancialSeries2D.HighValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "LowValue"), System.ComponentModel.Category("Data")]
		public double LowValue {
			get {return GetValue<double>(FinancialSeries2D.LowValueProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.LowValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "LowValue"), System.ComponentModel.Category("Data")]
		public MarkupExtension LowValue_Source {
			get { return GetSource_(FinancialSeries2D.LowValueProperty); }
			set { SetSource(FinancialSeries2D.LowValueProperty, value); }
		}
		/// <summary>
		/// Open value and its source twin end the value group; each of the eight data members maps
		/// to its own FinancialSeries2D property.
		/// </summary>
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "OpenValue"), System.ComponentModel.Category("Data")]
		public double OpenValue {
			get {return GetValue<double>(FinancialSeries2D.OpenValueProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.OpenValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FinancialSeries2D), "OpenValue"), System.ComponentModel.Category("Data")]
		public MarkupExtension OpenValue_Source {
			get { return GetSource_(FinancialSeries2D.OpenValueProperty); }
			set { SetSource(FinancialSeries2D.OpenValueProperty, value); }
		}
		/// <summary>
		/// Marked obsolete with the error flag false, so code that uses it compiles with a warning.
		/// Browsable(false) and EditorBrowsableState.Never also keep it out of property grids and
		/// code completion, and the message names SeriesLabel.TextPattern as the replacement.
		/// </summary>
		[System.Obsolete("The ValueToDisplay property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false), DXTypedStyleDescription(typeof(FinancialSeries2D), "ValueToDisplay"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public StockLevel ValueToDisplay {
			get {return GetValue<StockLevel>(FinancialSeries2D.ValueToDisplayProperty, typeof(FinancialSeries2D)); }
			set { SetValue(FinancialSeries2D.ValueToDisplayProperty, value); }
		}
		/// <summary>
		/// The source form carries the same obsolete and hidden attributes, so neither form of this
		/// setting is offered in designers.
		/// </summary>
		[System.Obsolete("The ValueToDisplay property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false), DXTypedStyleDescription(typeof(FinancialSeries2D), "ValueToDisplay"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public MarkupExtension ValueToDisplay_Source {
			get { return GetSource_(FinancialSeries2D.ValueToDisplayProperty); }
			set { SetSource(FinancialSeries2D.ValueToDisplayProperty, value); }
		}
		
	}
	
}
