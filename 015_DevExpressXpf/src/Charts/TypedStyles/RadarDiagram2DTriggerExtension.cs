/*
 * A trigger extension for RadarDiagram2D that layers its AxisX and AxisY over
 * CircularDiagram2DTriggerExtension as typed members. Values pass directly to SetValue, and there
 * are no _Source forms.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.ComponentModel;
	using DevExpress.Xpf.TypedStyles;
	public class RadarDiagram2DTriggerExtension : CircularDiagram2DTriggerExtension {
		[DXTypedStyleDescription(typeof(RadarDiagram2D), "AxisX")]
		[Category("Elements")]
		public RadarAxisX2D AxisX {
			get { return this.GetValue<RadarAxisX2D>(RadarDiagram2D.AxisXProperty, typeof(RadarDiagram2D)); }
			set { SetValue(RadarDiagram2D.AxisXProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(RadarDiagram2D), "AxisY")]
		public RadarAxisY2D AxisY {
			get { return this.GetValue<RadarAxisY2D>(RadarDiagram2D.AxisYProperty, typeof(RadarDiagram2D)); }
			set { SetValue(RadarDiagram2D.AxisYProperty, value); }
		}
	}
}
