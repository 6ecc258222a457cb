/*
 * Trigger extension over the same eleven XYDiagram3D properties that XYDiagram3DStyle wraps, each
 * as a single typed member. Its getter calls GetValue<T> with the identifier and the XYDiagram3D
 * type, and its setter calls SetValue with that identifier. There are no _Source members and no
 * GetTargetType override, so each property is reached here only through its typed value. No fields
 * are declared; values are held through the inherited Diagram3DTriggerExtension members.
 */
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Media;
using System.Windows.Media.Media3D;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Only XYDiagram3D-specific wrappers are declared here; any other behaviour comes from
	/// Diagram3DTriggerExtension.
	/// </summary>
	public class XYDiagram3DTriggerExtension : Diagram3DTriggerExtension {
		/// <summary>
		/// The axis members take whole AxisX3D and AxisY3D instances, and the setter passes that
		/// instance itself to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram3D), "AxisX")]
		[Category("Elements")]
		public AxisX3D AxisX {
			get { return GetValue<AxisX3D>(XYDiagram3D.AxisXProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.AxisXProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "AxisY")]
		public AxisY3D AxisY {
			get { return GetValue<AxisY3D>(XYDiagram3D.AxisYProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.AxisYProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYDiagram3D), "BarDistance")]
		[Category("Behavior")]
		public double BarDistance {
			get { return GetValue<double>(XYDiagram3D.BarDistanceProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.BarDistanceProperty, value); }
		}
		/// <summary>
		/// BarDistanceFixed is an int with its own identifier, separate from the double
		/// BarDistance, so setting one leaves the other untouched in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram3D), "BarDistanceFixed")]
		[Category("Behavior")]
		public int BarDistanceFixed {
			get { return GetValue<int>(XYDiagram3D.BarDistanceFixedProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.BarDistanceFixedProperty, value); }
		}
		[Category("Brushes")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "DomainBrush")]
		public Brush DomainBrush {
			get { return GetValue<Brush>(XYDiagram3D.DomainBrushProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.DomainBrushProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "EqualBarWidth")]
		public bool EqualBarWidth {
			get { return GetValue<bool>(XYDiagram3D.EqualBarWidthProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.EqualBarWidthProperty, value); }
		}
		/// <summary>
		/// HeightToWidthRatio, SeriesDistance and SeriesPadding are doubles handed to SetValue
		/// unchecked, so zero or negative values arrive as given.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "HeightToWidthRatio")]
		public double HeightToWidthRatio {
			get { return GetValue<double>(XYDiagram3D.HeightToWidthRatioProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.HeightToWidthRatioProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "Material")]
		public Material Material {
			get { return GetValue<Material>(XYDiagram3D.MaterialProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.MaterialProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(XYDiagram3D), "PlaneDepthFixed")]
		public int PlaneDepthFixed {
			get { return GetValue<int>(XYDiagram3D.PlaneDepthFixedProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.PlaneDepthFixedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(XYDiagram3D), "SeriesDistance")]
		[Category("Presentation")]
		public double SeriesDistance {
			get { return GetValue<double>(XYDiagram3D.SeriesDistanceProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.SeriesDistanceProperty, value); }
		}
		/// <summary>
		/// The getter and setter of each member name the same identifier, which is what lets a
		/// value written here be read back through the same member.
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram3D), "SeriesPadding")]
		[Category("Presentation")]
		public double SeriesPadding {
			get { return GetValue<double>(XYDiagram3D.SeriesPaddingProperty, typeof(XYDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.XYDiagram3D.SeriesPaddingProperty, value); }
		}
	}
}
