/*
 * Adds the marker Angle property to the XY series style and trigger extension, forming the base
 * that the area series styles extend. The style returns MarkerSeries2D as its target type and
 * pairs Angle with an Angle_Source twin that accepts a markup extension. The trigger extension
 * offers only the plain Double accessor.
 */
#pragma warning disable 1591
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Runtime;
	using System.Windows;
	using System.Windows.Baml2006;
	using System.Windows.Markup;
	using System.Xaml;
	using System.Xaml.Schema;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Charts;
	public class MarkerSeries2DStyle : XYSeries2DStyle {
		protected override Type GetTargetType() { return typeof(MarkerSeries2D); }
		[DXTypedStyleDescription(typeof(MarkerSeries2D), "Angle")]
		[Category("Layout")]
		public Double Angle {
			// Reads pass typeof(MarkerSeries2D) together with AngleProperty; the setter forwards
			// the Double as given, with no unit or range conversion in this accessor.
			get { return GetValue<System.Double>(MarkerSeries2D.AngleProperty, typeof(MarkerSeries2D)); }
			set { SetValue(MarkerSeries2D.AngleProperty, value); }
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(MarkerSeries2D), "Angle")]
		public MarkupExtension Angle_Source {
			get { return GetSource_(MarkerSeries2D.AngleProperty); }
			set { SetSource(MarkerSeries2D.AngleProperty, value); }
		}
	}
	public class MarkerSeries2DTriggerExtension : XYSeries2DTriggerExtension {
		[DXTypedStyleDescription(typeof(MarkerSeries2D), "Angle")]
		[Category("Layout")]
		public Double Angle {
			get { return GetValue<System.Double>(MarkerSeries2D.AngleProperty, typeof(MarkerSeries2D)); }
			set { SetValue(MarkerSeries2D.AngleProperty, value); }
		}
	}
}
