/*
 * Typed style targeting AnnotationResizeThumb. It adds one setter pair for the thumb's
 * AnnotationAngle dependency property on top of the AnnotationThumbStyle setters.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using System.Windows.Controls.Primitives.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AnnotationResizeThumbStyle : AnnotationThumbStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(AnnotationResizeThumb);
		}
		
		
		
		
		
		/// <summary>
		/// Plain double setter. The getter passes the owner type AnnotationResizeThumb with the
		/// key, the same type that GetTargetType returns.
		/// </summary>
		[
			DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AnnotationResizeThumb),"AnnotationAngle")
		]
		public double AnnotationAngle
		{
			get
			{
				return GetValue<double>(AnnotationResizeThumb.AnnotationAngleProperty, typeof(AnnotationResizeThumb));
			}
			set
			{
				SetValue(AnnotationResizeThumb.AnnotationAngleProperty, value);
			}
		}
		
		/// <summary>
		/// Uses the same AnnotationAngleProperty key, but accepts a markup extension such as a
		/// binding instead of a literal angle.
		/// </summary>
		[
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AnnotationResizeThumb),"AnnotationAngle")
		]
		public MarkupExtension AnnotationAngle_Source
		{
			get { return GetSource_(AnnotationResizeThumb.AnnotationAngleProperty); }
			set { SetSource(AnnotationResizeThumb.AnnotationAngleProperty, value); }
		}
	}
}
