/*
 * Adds MarkerSize to the marker-series properties that the PointSeries3D style and trigger
 * extension inherit from the MarkerSeries3D classes. Reads and writes go through
 * GetValue/SetValue, keyed by PointSeries3D.MarkerSizeProperty. Only the style offers a
 * MarkupExtension source for that key.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	public class PointSeries3DStyle : MarkerSeries3DStyle {
		/// <summary>
		/// Overrides MarkerSeries3DStyle's target type with PointSeries3D.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(PointSeries3D); }
		
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(PointSeries3D), "MarkerSize")]
		public double MarkerSize {
			get { return this.GetValue<double>(PointSeries3D.MarkerSizeProperty, typeof(PointSeries3D)); }
			set { this.SetValue(PointSeries3D.MarkerSizeProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(PointSeries3D), "MarkerSize")]
		public MarkupExtension MarkerSize_Source {
			get { return this.GetSource_(PointSeries3D.MarkerSizeProperty); }
			set { this.SetSource(PointSeries3D.MarkerSizeProperty, value); }
		}
	}
	/// <summary>
	/// Exposes a literal MarkerSize only, with no _Source form.
	/// </summary>
	public class PointSeries3DTriggerExtension : MarkerSeries3DTriggerExtension {
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(PointSeries3D), "MarkerSize")]
		public double MarkerSize {
			get { return this.GetValue<double>(PointSeries3D.MarkerSizeProperty, typeof(PointSeries3D)); }
			set { this.SetValue(PointSeries3D.MarkerSizeProperty, value); }
		}
	}
}
