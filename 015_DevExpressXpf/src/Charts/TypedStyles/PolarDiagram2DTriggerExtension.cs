/*
 * A trigger extension for PolarDiagram2D that adds AxisX and AxisY over
 * CircularDiagram2DTriggerExtension as typed members. Values go straight to SetValue, and there
 * are no _Source forms.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.ComponentModel;
	using DevExpress.Xpf.TypedStyles;
	public class PolarDiagram2DTriggerExtension : CircularDiagram2DTriggerExtension {
		[DXTypedStyleDescription(typeof(PolarDiagram2D), "AxisX")]
		[Category("Elements")]
		public PolarAxisX2D AxisX {
			get { return this.GetValue<PolarAxisX2D>(PolarDiagram2D.AxisXProperty, typeof(PolarDiagram2D)); }
			set { SetValue(PolarDiagram2D.AxisXProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PolarDiagram2D), "AxisY")]
		[Category("Elements")]
		public PolarAxisY2D AxisY {
			get { return this.GetValue<PolarAxisY2D>(PolarDiagram2D.AxisYProperty, typeof(PolarDiagram2D)); }
			set { SetValue(PolarDiagram2D.AxisYProperty, value); }
		}
	}
}
