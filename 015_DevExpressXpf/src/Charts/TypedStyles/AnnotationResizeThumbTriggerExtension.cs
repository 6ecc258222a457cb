/*
 * Trigger-side counterpart of AnnotationResizeThumbStyle. It adds only the typed AnnotationAngle
 * member and has no MarkupExtension _Source form.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.Primitives.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AnnotationResizeThumbTriggerExtension : AnnotationThumbTriggerExtension
	{
		
		
		
		
		/// <summary>
		/// Reads and writes AnnotationResizeThumb.AnnotationAngleProperty, so triggers can refer to
		/// the thumb's angle.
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
	}
}
