/*
 * Lets a trigger extension set the bar width and point animation of BarSeries2DBase through typed
 * members. Each member reads and writes its value through the inherited GetValue and SetValue
 * helpers, keyed by the series' dependency property. Unlike the matching style class, it has no
 * _Source members taking a MarkupExtension and no GetTargetType override.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Media.Animation;
namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class BarSeries2DBaseTriggerExtension : XYSeries2DTriggerExtension
	{
		[DXTypedStyleDescription(typeof(BarSeries2DBase), "BarWidth")]
		[Category("Behavior")]
		public double BarWidth
		{
			get
			{
				return this.GetValue<double>(BarSeries2DBase.BarWidthProperty, typeof(BarSeries2DBase));
			}
			set
			{
				this.SetValue(BarSeries2DBase.BarWidthProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(BarSeries2DBase), "PointAnimation")]
		[Category("Animation")]
		public Bar2DAnimationBase PointAnimation
		{
			get
			{
				return this.GetValue<Bar2DAnimationBase>(BarSeries2DBase.PointAnimationProperty, typeof(BarSeries2DBase));
			}
			set
			{
				this.SetValue(BarSeries2DBase.PointAnimationProperty, value);
			}
		}
	}
}
