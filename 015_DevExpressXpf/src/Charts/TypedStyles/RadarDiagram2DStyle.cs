/*
 * A typed style for RadarDiagram2D that inherits the circular members from CircularDiagram2DStyle
 * and adds both radar axes. Each axis is a typed GetValue/SetValue member paired with a
 * MarkupExtension _Source member over the same dependency property.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	public class RadarDiagram2DStyle : CircularDiagram2DStyle {
		protected override Type GetTargetType() { return typeof(RadarDiagram2D); }
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(RadarDiagram2D), "AxisX")]
		public RadarAxisX2D AxisX {
			get { return this.GetValue<RadarAxisX2D>(RadarDiagram2D.AxisXProperty, typeof(RadarDiagram2D)); }
			set { SetValue(RadarDiagram2D.AxisXProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(RadarDiagram2D), "AxisX")]
		public MarkupExtension AxisX_Source {
			get { return GetSource_(RadarDiagram2D.AxisXProperty); }
			set { SetSource(RadarDiagram2D.AxisXProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(RadarDiagram2D), "AxisY")]
		public RadarAxisY2D AxisY {
			get { return this.GetValue<RadarAxisY2D>(RadarDiagram2D.AxisYProperty, typeof(RadarDiagram2D)); }
			set { SetValue(RadarDiagram2D.AxisYProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RadarDiagram2D), "AxisY")]
		[Category("Elements")]
		public MarkupExtension AxisY_Source {
			get { return GetSource_(RadarDiagram2D.AxisYProperty); }
			set { SetSource(RadarDiagram2D.AxisYProperty, value); }
		}
	}
}
