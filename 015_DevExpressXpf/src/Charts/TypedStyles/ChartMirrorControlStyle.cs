/*
 * A typed style for ChartMirrorControl that exposes four of the control's dependency properties as
 * strongly typed members. Each property comes as a pair. The plain member reads through GetValue,
 * passing the owning control type, and writes through SetValue. Its _Source twin takes a
 * MarkupExtension for the same dependency property through GetSource_ and SetSource. Both members
 * of a pair key on the same static property field of ChartMirrorControl, so a change to one
 * property field has to be made in both.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Media;
	using DevExpress.Xpf.TypedStyles;
	public class ChartMirrorControlStyle : ChartElementBaseStyle {
		/// <summary>
		/// Reports ChartMirrorControl as the target type in place of the answer from
		/// ChartElementBaseStyle.
		/// </summary>
		protected override Type GetTargetType() { return typeof(ChartMirrorControl); }
		[DXTypedStyleDescription(typeof(ChartMirrorControl), "IsPseudo3D")]
		public bool IsPseudo3D {
			get { return this.GetValue<bool>(ChartMirrorControl.IsPseudo3DProperty, typeof(ChartMirrorControl)); }
			set { SetValue(ChartMirrorControl.IsPseudo3DProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChartMirrorControl), "IsPseudo3D")]
		public MarkupExtension IsPseudo3D_Source {
			get { return GetSource_(ChartMirrorControl.IsPseudo3DProperty); }
			set { SetSource(ChartMirrorControl.IsPseudo3DProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChartMirrorControl), "MirrorBrush")]
		public Brush MirrorBrush {
			get { return this.GetValue<Brush>(ChartMirrorControl.MirrorBrushProperty, typeof(ChartMirrorControl)); }
			set { SetValue(ChartMirrorControl.MirrorBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChartMirrorControl), "MirrorBrush")]
		public MarkupExtension MirrorBrush_Source {
			get { return GetSource_(ChartMirrorControl.MirrorBrushProperty); }
			set { SetSource(ChartMirrorControl.MirrorBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChartMirrorControl), "MirrorOpacityBrush")]
		public Brush MirrorOpacityBrush {
			get { return this.GetValue<Brush>(ChartMirrorControl.MirrorOpacityBrushProperty, typeof(ChartMirrorControl)); }
			set { SetValue(ChartMirrorControl.MirrorOpacityBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChartMirrorControl), "MirrorOpacityBrush")]
		public MarkupExtension MirrorOpacityBrush_Source {
			get { return GetSource_(ChartMirrorControl.MirrorOpacityBrushProperty); }
			set { SetSource(ChartMirrorControl.MirrorOpacityBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChartMirrorControl), "Series")]
		public UIElement Series {
			get { return this.GetValue<UIElement>(ChartMirrorControl.SeriesProperty, typeof(ChartMirrorControl)); }
			set { SetValue(ChartMirrorControl.SeriesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChartMirrorControl), "Series")]
		public MarkupExtension Series_Source {
			get { return GetSource_(ChartMirrorControl.SeriesProperty); }
			set { SetSource(ChartMirrorControl.SeriesProperty, value); }
		}
	}
}
