/*
 * Trigger-side mirror of AxisRenderControlStyle. It has the same four AxisRenderControl
 * properties, keys and Browsable(false) marking, but only in typed form without _Source members.
 * Getters pass typeof(AxisRenderControl) to GetValue<T>, and setters hand the value to SetValue.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Media;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AxisRenderControlTriggerExtension : ChartElementBaseTriggerExtension
	{
		
		
		
		
		/// <summary>
		/// Rect struct, so the getter's result is a copy of the stored geometry.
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
		/// Any Brush subclass, or null, is forwarded to SetValue unchanged.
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
		
		
		
		
		
		/// <summary>
		/// Major tickmark list; the setter forwards the reference it receives.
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
		/// Minor tickmark list, keyed on MinorTickmarksGeometryProperty rather than the major key.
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
	}
}
