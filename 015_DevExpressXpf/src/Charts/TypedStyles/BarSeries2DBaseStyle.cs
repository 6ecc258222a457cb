/*
 * Lets a style set the bar width and point animation of BarSeries2DBase through typed members.
 * Each setting is a pair: a plain property that reads and writes the value with the inherited
 * GetValue and SetValue helpers, and a _Source property that passes a MarkupExtension to
 * GetSource_ and SetSource. Both members of a pair use the same dependency property as their key.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Markup;
using System.Windows.Media.Animation;
namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class BarSeries2DBaseStyle : XYSeries2DStyle
	{
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(BarSeries2DBase), "BarWidth")]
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
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(BarSeries2DBase), "BarWidth")]
		public MarkupExtension BarWidth_Source
		{
			get
			{
				return base.GetSource_(BarSeries2DBase.BarWidthProperty);
			}
			set
			{
				SetSource(BarSeries2DBase.BarWidthProperty, value);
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
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(BarSeries2DBase), "PointAnimation")]
		public MarkupExtension PointAnimation_Source
		{
			get
			{
				return base.GetSource_(BarSeries2DBase.PointAnimationProperty);
			}
			set
			{
				SetSource(BarSeries2DBase.PointAnimationProperty, value);
			}
		}
		/// <summary>
		/// Names BarSeries2DBase as the type this style applies to, and every property key used
		/// above is declared on that type.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(BarSeries2DBase);
		}
	}
}
