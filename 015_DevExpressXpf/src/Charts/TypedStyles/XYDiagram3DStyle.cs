/*
 * Typed style for XYDiagram3D that wraps eleven diagram properties: the axes, bar and series
 * spacing, domain brush, material, proportions and plane depth. Each property appears twice. The
 * typed member reads with GetValue<T>, passing the identifier and the XYDiagram3D type, and writes
 * with SetValue. Its _Source twin carries a MarkupExtension for that same identifier through
 * GetSource_ and SetSource. Both members of every pair share the same DXTypedStyleDescription name
 * and Category, so the property grid groups them together. No fields are declared, so every value
 * is held through the inherited Diagram3DStyle members.
 */
using System;
using System.ComponentModel;
using System.Windows.Markup;
using System.Windows.Media;
using System.Windows.Media.Media3D;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class XYDiagram3DStyle : Diagram3DStyle {
		/// <summary>
		/// Returns XYDiagram3D, the owner of every identifier used below and the type each getter
		/// passes to GetValue.
		/// </summary>
		protected override Type GetTargetType() { return typeof(XYDiagram3D); }
		/// <summary>
		/// The axis members hold whole AxisX3D and AxisY3D objects rather than individual axis
		/// settings; the setter hands that object to SetValue under the diagram's axis identifier.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "AxisX")]
		public AxisX3D AxisX {
			get { return GetValue<AxisX3D>(XYDiagram3D.AxisXProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.AxisXProperty, value); }
		}
		/// <summary>
		/// AxisX_Source reads only what GetSource_ holds for AxisXProperty and never goes through
		/// the typed AxisX member, so the two are stored and read by separate routes.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "AxisX")]
		public MarkupExtension AxisX_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.AxisXProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.AxisXProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYDiagram3D), "AxisY")]
		[Category("Elements")]
		public AxisY3D AxisY {
			get { return GetValue<AxisY3D>(XYDiagram3D.AxisYProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.AxisYProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "AxisY")]
		public MarkupExtension AxisY_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.AxisYProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.AxisYProperty, value); }
		}
		/// <summary>
		/// BarDistance is a double, while BarDistanceFixed below is an int under its own
		/// identifier. Both are exposed, and nothing in this class relates one to the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram3D), "BarDistance")]
		[Category("Behavior")]
		public double BarDistance {
			get { return GetValue<double>(XYDiagram3D.BarDistanceProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.BarDistanceProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "BarDistance")]
		public MarkupExtension BarDistance_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.BarDistanceProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.BarDistanceProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "BarDistanceFixed")]
		public int BarDistanceFixed {
			get { return GetValue<int>(XYDiagram3D.BarDistanceFixedProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.BarDistanceFixedProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "BarDistanceFixed")]
		public MarkupExtension BarDistanceFixed_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.BarDistanceFixedProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.BarDistanceFixedProperty, value); }
		}
		/// <summary>
		/// DomainBrush is the reason for the System.Windows.Media import. Material below is the
		/// reason for System.Windows.Media.Media3D.
		/// </summary>
		[Category("Brushes")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "DomainBrush")]
		public Brush DomainBrush {
			get { return GetValue<Brush>(XYDiagram3D.DomainBrushProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.DomainBrushProperty, value); }
		}
		[Category("Brushes")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "DomainBrush")]
		public MarkupExtension DomainBrush_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.DomainBrushProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.DomainBrushProperty, value); }
		}
		/// <summary>
		/// Like every typed member in this class, EqualBarWidth does no validation of its own; the
		/// value goes to SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram3D), "EqualBarWidth")]
		[Category("Behavior")]
		public bool EqualBarWidth {
			get { return GetValue<bool>(XYDiagram3D.EqualBarWidthProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.EqualBarWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYDiagram3D), "EqualBarWidth")]
		[Category("Behavior")]
		public MarkupExtension EqualBarWidth_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.EqualBarWidthProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.EqualBarWidthProperty, value); }
		}
		/// <summary>
		/// HeightToWidthRatio is a plain double. Any value, including zero or a negative number, is
		/// passed straight to SetValue with no check here.
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram3D), "HeightToWidthRatio")]
		[Category("Presentation")]
		public double HeightToWidthRatio {
			get { return GetValue<double>(XYDiagram3D.HeightToWidthRatioProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.HeightToWidthRatioProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "HeightToWidthRatio")]
		public MarkupExtension HeightToWidthRatio_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.HeightToWidthRatioProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.HeightToWidthRatioProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "Material")]
		public Material Material {
			get { return GetValue<Material>(XYDiagram3D.MaterialProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.MaterialProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYDiagram3D), "Material")]
		[Category("Presentation")]
		public MarkupExtension Material_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.MaterialProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.MaterialProperty, value); }
		}
		/// <summary>
		/// PlaneDepthFixed is an int, while SeriesDistance and SeriesPadding below are doubles.
		/// Each getter's generic argument repeats the declared type of its property.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "PlaneDepthFixed")]
		public int PlaneDepthFixed {
			get { return GetValue<int>(XYDiagram3D.PlaneDepthFixedProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.PlaneDepthFixedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYDiagram3D), "PlaneDepthFixed")]
		[Category("Presentation")]
		public MarkupExtension PlaneDepthFixed_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.PlaneDepthFixedProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.PlaneDepthFixedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYDiagram3D), "SeriesDistance")]
		[Category("Presentation")]
		public double SeriesDistance {
			get { return GetValue<double>(XYDiagram3D.SeriesDistanceProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.SeriesDistanceProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "SeriesDistance")]
		public MarkupExtension SeriesDistance_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.SeriesDistanceProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.SeriesDistanceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYDiagram3D), "SeriesPadding")]
		[Category("Presentation")]
		public double SeriesPadding {
			get { return GetValue<double>(XYDiagram3D.SeriesPaddingProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.SeriesPaddingProperty, value); }
		}
		/// <summary>
		/// Every property in this class has both a typed member and a _Source member. A property
		/// added with only one of them could be given either as a plain value or as an extension,
		/// but not both.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "SeriesPadding")]
		public MarkupExtension SeriesPadding_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.XYDiagram3D.SeriesPaddingProperty); }
			set { SetSource(DevExpress.Xpf.Charts.XYDiagram3D.SeriesPaddingProperty, value); }
		}
	}
}
