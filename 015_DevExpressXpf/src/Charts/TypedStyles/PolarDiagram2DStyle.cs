/*
 * A typed style for PolarDiagram2D that inherits the circular diagram members from
 * CircularDiagram2DStyle and adds the two polar axes. Each axis has a typed member, read with
 * GetValue and the PolarDiagram2D type and written with SetValue. It also has a _Source member
 * that takes a MarkupExtension for the same dependency property.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	public class PolarDiagram2DStyle : CircularDiagram2DStyle {
		protected override Type GetTargetType() { return typeof(PolarDiagram2D); }
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(PolarDiagram2D), "AxisX")]
		public PolarAxisX2D AxisX {
			get { return this.GetValue<PolarAxisX2D>(PolarDiagram2D.AxisXProperty, typeof(PolarDiagram2D)); }
			set { SetValue(PolarDiagram2D.AxisXProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(PolarDiagram2D), "AxisX")]
		public MarkupExtension AxisX_Source {
			get { return GetSource_(PolarDiagram2D.AxisXProperty); }
			set { SetSource(PolarDiagram2D.AxisXProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(PolarDiagram2D), "AxisY")]
		public PolarAxisY2D AxisY {
			get { return this.GetValue<PolarAxisY2D>(PolarDiagram2D.AxisYProperty, typeof(PolarDiagram2D)); }
			set { SetValue(PolarDiagram2D.AxisYProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(PolarDiagram2D), "AxisY")]
		public MarkupExtension AxisY_Source {
			get { return GetSource_(PolarDiagram2D.AxisYProperty); }
			set { SetSource(PolarDiagram2D.AxisYProperty, value); }
		}
	}
}
