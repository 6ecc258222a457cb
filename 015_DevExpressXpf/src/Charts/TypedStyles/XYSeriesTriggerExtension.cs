/*
 * Extends the Series trigger extension with XYSeries properties. Each getter passes its XYSeries
 * dependency property and typeof(XYSeries), and each setter passes the property and value. Unlike
 * XYSeriesStyle, this class has no _Source twins and no GetTargetType override.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Because it inherits every Series wrapper, an XY trigger can set both Series and XYSeries
	/// properties. The ones added here name fields declared on XYSeries, not on Series.
	/// </summary>
	public class XYSeriesTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.SeriesTriggerExtension {
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "AggregateFunction")]
		public DevExpress.Xpf.Charts.SeriesAggregateFunction AggregateFunction {
			get { return GetValue<DevExpress.Xpf.Charts.SeriesAggregateFunction>(DevExpress.Xpf.Charts.XYSeries.AggregateFunctionProperty, typeof(DevExpress.Xpf.Charts.XYSeries)); }
			set { SetValue(DevExpress.Xpf.Charts.XYSeries.AggregateFunctionProperty, value); }
		}
		/// <summary>
		/// Brush is typed as SolidColorBrush, the same narrow type XYSeriesStyle uses for this
		/// property.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "Brush")]
		public System.Windows.Media.SolidColorBrush Brush {
			get { return GetValue<System.Windows.Media.SolidColorBrush>(DevExpress.Xpf.Charts.XYSeries.BrushProperty, typeof(DevExpress.Xpf.Charts.XYSeries)); }
			set { SetValue(DevExpress.Xpf.Charts.XYSeries.BrushProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "ColorEach")]
		public bool ColorEach {
			get { return GetValue<bool>(DevExpress.Xpf.Charts.XYSeries.ColorEachProperty, typeof(DevExpress.Xpf.Charts.XYSeries)); }
			set { SetValue(DevExpress.Xpf.Charts.XYSeries.ColorEachProperty, value); }
		}
		/// <summary>
		/// CustomAggregateFunction is stored apart from AggregateFunction above. Setting one
		/// through this class does not change the other.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "CustomAggregateFunction")]
		public DevExpress.Xpf.Charts.CustomAggregateFunction CustomAggregateFunction {
			get { return GetValue<DevExpress.Xpf.Charts.CustomAggregateFunction>(DevExpress.Xpf.Charts.XYSeries.CustomAggregateFunctionProperty, typeof(DevExpress.Xpf.Charts.XYSeries)); }
			set { SetValue(DevExpress.Xpf.Charts.XYSeries.CustomAggregateFunctionProperty, value); }
		}
	}
}
