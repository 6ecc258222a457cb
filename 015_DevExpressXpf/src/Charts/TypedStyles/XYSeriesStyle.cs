/*
 * Provides a style typed to XYSeries. GetTargetType reports XYSeries as the target, and each
 * XYSeries property appears twice. The plain property holds a typed value and goes through the
 * inherited GetValue<T> and SetValue. Its _Source twin takes a MarkupExtension and goes through
 * GetSource_ and SetSource. Both members of each pair use the same XYSeries dependency property
 * field and the same description name.
 */
using System;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class XYSeriesStyle : DevExpress.Xpf.Charts.TypedStyles.SeriesStyle {
		/// <summary>
		/// Returning typeof(XYSeries) sets the target to the XY subtype, the same owner type that
		/// every getter below passes.
		/// </summary>
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.XYSeries); }
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "AggregateFunction")]
		public DevExpress.Xpf.Charts.SeriesAggregateFunction AggregateFunction {
			get { return GetValue<DevExpress.Xpf.Charts.SeriesAggregateFunction>(DevExpress.Xpf.Charts.XYSeries.AggregateFunctionProperty, typeof(DevExpress.Xpf.Charts.XYSeries)); }
			set { SetValue(DevExpress.Xpf.Charts.XYSeries.AggregateFunctionProperty, value); }
		}
		/// <summary>
		/// AggregateFunction_Source shares the dependency property and description with
		/// AggregateFunction. It accepts a markup extension instead of an enum value. In WPF both
		/// Binding and DynamicResourceExtension derive from MarkupExtension.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "AggregateFunction")]
		public System.Windows.Markup.MarkupExtension AggregateFunction_Source {
			// GetSource_ takes only the dependency property and no owner type, unlike the
			// GetValue<T> calls in the typed wrappers.
			get { return GetSource_(DevExpress.Xpf.Charts.XYSeries.AggregateFunctionProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYSeries.AggregateFunctionProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "Brush")]
		public System.Windows.Media.SolidColorBrush Brush {
			get { return GetValue<System.Windows.Media.SolidColorBrush>(DevExpress.Xpf.Charts.XYSeries.BrushProperty, typeof(DevExpress.Xpf.Charts.XYSeries)); }
			set { SetValue(DevExpress.Xpf.Charts.XYSeries.BrushProperty, value); }
		}
		/// <summary>
		/// The typed Brush accepts only a SolidColorBrush. Brush_Source takes a markup extension
		/// for the same dependency property instead.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "Brush")]
		public System.Windows.Markup.MarkupExtension Brush_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYSeries.BrushProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYSeries.BrushProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "ColorEach")]
		public bool ColorEach {
			get { return GetValue<bool>(DevExpress.Xpf.Charts.XYSeries.ColorEachProperty, typeof(DevExpress.Xpf.Charts.XYSeries)); }
			set { SetValue(DevExpress.Xpf.Charts.XYSeries.ColorEachProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "ColorEach")]
		public System.Windows.Markup.MarkupExtension ColorEach_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYSeries.ColorEachProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYSeries.ColorEachProperty, value); }
		}
		/// <summary>
		/// CustomAggregateFunction is a dependency property separate from AggregateFunction and has
		/// its own _Source twin below. These wrappers do not link the two.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "CustomAggregateFunction")]
		public DevExpress.Xpf.Charts.CustomAggregateFunction CustomAggregateFunction {
			get { return GetValue<DevExpress.Xpf.Charts.CustomAggregateFunction>(DevExpress.Xpf.Charts.XYSeries.CustomAggregateFunctionProperty, typeof(DevExpress.Xpf.Charts.XYSeries)); }
			set { SetValue(DevExpress.Xpf.Charts.XYSeries.CustomAggregateFunctionProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.XYSeries), "CustomAggregateFunction")]
		public System.Windows.Markup.MarkupExtension CustomAggregateFunction_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYSeries.CustomAggregateFunctionProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYSeries.CustomAggregateFunctionProperty, value); }
		}
	}
}
