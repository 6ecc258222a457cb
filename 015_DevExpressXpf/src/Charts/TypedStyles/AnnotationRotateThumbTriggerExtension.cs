/*
 * Empty trigger extension for rotate thumbs, so everything comes from
 * AnnotationThumbTriggerExtension.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.Primitives.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AnnotationRotateThumbTriggerExtension : AnnotationThumbTriggerExtension
	{
	}
}
