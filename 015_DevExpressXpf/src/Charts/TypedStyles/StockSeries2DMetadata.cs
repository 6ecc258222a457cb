/*
 * Adds LevelLineLength, Model and ShowOpenClose to the FinancialSeries2D style and trigger
 * extension for StockSeries2D. Every accessor forwards to GetValue/SetValue with the StockSeries2D
 * dependency-property field and the series type, so the classes declare no fields. The style class
 * gives each property a MarkupExtension _Source twin through GetSource_/SetSource. The trigger
 * class shares its base with CandleStickSeries2DTriggerExtension and exposes values only.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	public class StockSeries2DStyle : FinancialSeries2DStyle {
		/// <summary>
		/// Overrides FinancialSeries2DStyle's target type with StockSeries2D.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(StockSeries2D); }
		
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(StockSeries2D), "LevelLineLength")]
		public double LevelLineLength {
			get { return this.GetValue<double>(StockSeries2D.LevelLineLengthProperty, typeof(StockSeries2D)); }
			set { this.SetValue(StockSeries2D.LevelLineLengthProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(StockSeries2D), "LevelLineLength")]
		public MarkupExtension LevelLineLength_Source {
			get { return this.GetSource_(StockSeries2D.LevelLineLengthProperty); }
			set { this.SetSource(StockSeries2D.LevelLineLengthProperty, value); }
		}
		
		/// <summary>
		/// Model is typed Stock2DModel, distinct from the CandleStick2DModel used by the
		/// candlestick trigger, although both classes derive from the financial base classes.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(StockSeries2D), "Model")]
		public DevExpress.Xpf.Charts.Stock2DModel Model {
			get { return this.GetValue<DevExpress.Xpf.Charts.Stock2DModel>(StockSeries2D.ModelProperty, typeof(StockSeries2D)); }
			set { this.SetValue(StockSeries2D.ModelProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(StockSeries2D), "Model")]
		public MarkupExtension Model_Source {
			get { return this.GetSource_(StockSeries2D.ModelProperty); }
			set { this.SetSource(StockSeries2D.ModelProperty, value); }
		}
		
		/// <summary>
		/// ShowOpenClose holds a StockType enum value, not a bool.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(StockSeries2D), "ShowOpenClose")]
		public DevExpress.Xpf.Charts.StockType ShowOpenClose {
			get { return this.GetValue<DevExpress.Xpf.Charts.StockType>(StockSeries2D.ShowOpenCloseProperty, typeof(StockSeries2D)); }
			set { this.SetValue(StockSeries2D.ShowOpenCloseProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(StockSeries2D), "ShowOpenClose")]
		public MarkupExtension ShowOpenClose_Source {
			get { return this.GetSource_(StockSeries2D.ShowOpenCloseProperty); }
			set { this.SetSource(StockSeries2D.ShowOpenCloseProperty, value); }
		}
	}
	/// <summary>
	/// Trigger counterpart with the same three value properties on identical keys, without _Source
	/// accessors.
	/// </summary>
	public class StockSeries2DTriggerExtension : FinancialSeries2DTriggerExtension {
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(StockSeries2D), "LevelLineLength")]
		public double LevelLineLength {
			get { return this.GetValue<double>(StockSeries2D.LevelLineLengthProperty, typeof(StockSeries2D)); }
			set { this.SetValue(StockSeries2D.LevelLineLengthProperty, value); }
		}
		
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(StockSeries2D), "Model")]
		public DevExpress.Xpf.Charts.Stock2DModel Model {
			get { return this.GetValue<DevExpress.Xpf.Charts.Stock2DModel>(StockSeries2D.ModelProperty, typeof(StockSeries2D)); }
			set { this.SetValue(StockSeries2D.ModelProperty, value); }
		}
		
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(StockSeries2D), "ShowOpenClose")]
		public DevExpress.Xpf.Charts.StockType ShowOpenClose {
			get { return this.GetValue<DevExpress.Xpf.Charts.StockType>(StockSeries2D.ShowOpenCloseProperty, typeof(StockSeries2D)); }
			set { this.SetValue(StockSeries2D.ShowOpenCloseProperty, value); }
		}
	}
}
