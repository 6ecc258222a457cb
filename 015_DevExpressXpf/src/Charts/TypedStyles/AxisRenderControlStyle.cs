/*
 * Typed style for AxisRenderControl that exposes four drawing properties: AxisGeometry as a Rect,
 * Brush, and the major and minor tickmark rectangles as List<Rect>. Each has a typed accessor over
 * GetValue and SetValue. Each also has a MarkupExtension _Source accessor over GetSource_ and
 * SetSource, and both forms are keyed on the same static AxisRenderControl property. All eight
 * members are marked Browsable(false), so they stay out of property grids while remaining settable
 * from XAML or code.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Media;
using System.Windows.Markup;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AxisRenderControlStyle : ChartElementBaseStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(AxisRenderControl);
		}
		
		
		
		
		
		/// <summary>
		/// Rect is a struct, so the getter returns a copy. Changing its fields does not update the
		/// stored value until the result is assigned back through this setter.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisRenderControl),"AxisGeometry"),
			Browsable(false)
		]
		public Rect AxisGeometry
		{
			get
			{
				return GetValue<Rect>(AxisRenderControl.AxisGeometryProperty, typeof(AxisRenderControl));
			}
			set
			{
				SetValue(AxisRenderControl.AxisGeometryProperty, value);
			}
		}
		
		/// <summary>
		/// MarkupExtension route to AxisGeometryProperty, for example a binding that supplies the
		/// rectangle.
		/// </summary>
		[
		Browsable(false),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisRenderControl),"AxisGeometry")
		]
		public MarkupExtension AxisGeometry_Source
		{
			get { return GetSource_(AxisRenderControl.AxisGeometryProperty); }
			set { SetSource(AxisRenderControl.AxisGeometryProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Typed as the WPF Brush base class, so any brush subclass is accepted, and null is
		/// forwarded unchanged.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisRenderControl),"Brush"),
			Browsable(false)
		]
		public Brush Brush
		{
			get
			{
				return GetValue<Brush>(AxisRenderControl.BrushProperty, typeof(AxisRenderControl));
			}
			set
			{
				SetValue(AxisRenderControl.BrushProperty, value);
			}
		}
		
		[
		Browsable(false),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisRenderControl),"Brush")
		]
		public MarkupExtension Brush_Source
		{
			get { return GetSource_(AxisRenderControl.BrushProperty); }
			set { SetSource(AxisRenderControl.BrushProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Major tickmark rectangles as a List&lt;Rect&gt;. The setter forwards the list reference
		/// it is given, null included.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisRenderControl),"MajorTickmarksGeometry"),
			Browsable(false)
		]
		public List<Rect> MajorTickmarksGeometry
		{
			get
			{
				return GetValue<List<Rect>>(AxisRenderControl.MajorTickmarksGeometryProperty, typeof(AxisRenderControl));
			}
			set
			{
				SetValue(AxisRenderControl.MajorTickmarksGeometryProperty, value);
			}
		}
		
		/// <summary>
		/// Lets a binding or other markup extension supply the major tickmark list instead of a
		/// concrete List&lt;Rect&gt;.
		/// </summary>
		[
		Browsable(false),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisRenderControl),"MajorTickmarksGeometry")
		]
		public MarkupExtension MajorTickmarksGeometry_Source
		{
			get { return GetSource_(AxisRenderControl.MajorTickmarksGeometryProperty); }
			set { SetSource(AxisRenderControl.MajorTickmarksGeometryProperty, value); }
		}
		
		
		
		
		
		/// <summary>
		/// Minor tickmarks, shaped like MajorTickmarksGeometry but stored under
		/// MinorTickmarksGeometryProperty.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisRenderControl),"MinorTickmarksGeometry"),
			Browsable(false)
		]
		public List<Rect> MinorTickmarksGeometry
		{
			get
			{
				return GetValue<List<Rect>>(AxisRenderControl.MinorTickmarksGeometryProperty, typeof(AxisRenderControl));
			}
			set
			{
				SetValue(AxisRenderControl.MinorTickmarksGeometryProperty, value);
			}
		}
		
		[
		Browsable(false),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisRenderControl),"MinorTickmarksGeometry")
		]
		public MarkupExtension MinorTickmarksGeometry_Source
		{
			get { return GetSource_(AxisRenderControl.MinorTickmarksGeometryProperty); }
			set { SetSource(AxisRenderControl.MinorTickmarksGeometryProperty, value); }
		}
	}
}
