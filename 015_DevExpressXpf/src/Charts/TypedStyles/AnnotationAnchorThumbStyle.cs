/*
 * Typed style for AnnotationAnchorThumb. It keeps the setters it inherits from
 * AnnotationThumbStyle and only overrides GetTargetType.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.Primitives.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AnnotationAnchorThumbStyle : AnnotationThumbStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(AnnotationAnchorThumb);
		}
	}
}
