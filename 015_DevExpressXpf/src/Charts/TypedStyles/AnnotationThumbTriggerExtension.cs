/*
 * Trigger extension base for annotation thumbs, deriving from ThumbTriggerExtension. It adds one
 * Annotation member keyed on AnnotationThumb.AnnotationProperty.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.Primitives.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AnnotationThumbTriggerExtension : ThumbTriggerExtension
	{
		/// <summary>
		/// Browsable(false) and EditorBrowsable(Never) keep this member out of property grids and
		/// IntelliSense, but code can still read and set it.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AnnotationThumb),"Annotation")
		]
		public Annotation Annotation
		{
			get
			{
				return GetValue<Annotation>(AnnotationThumb.AnnotationProperty, typeof(AnnotationThumb));
			}
			set
			{
				SetValue(AnnotationThumb.AnnotationProperty, value);
			}
		}
	}
}
