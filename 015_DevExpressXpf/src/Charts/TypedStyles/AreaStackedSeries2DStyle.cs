/*
 * Wraps the stacked 2D area series properties as typed members on a style and on a trigger
 * extension, adding border, point animation, series animation and transparency on top of the
 * marker-series members. Each plain style property has a _Source twin that targets the same
 * dependency property, so XAML can give either a literal value or a markup extension. Plain values
 * go through GetValue and SetValue, and twins go through GetSource_ and SetSource. Every read
 * passes typeof(AreaStackedSeries2D) alongside the dependency property. The trigger extension
 * repeats the plain accessors without twins and adds ActualBorder, which the style lacks.
 */
#pragma warning disable 1591
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Runtime;
	using System.Windows;
	using System.Windows.Markup;
	using System.Xaml;
	using System.Xaml.Schema;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Charts;
	public class AreaStackedSeries2DStyle : MarkerSeries2DStyle {
		/// <summary>
		/// AreaFullStackedSeries2DStyle and AreaStepStackedSeries2DStyle override this again for
		/// their narrower series types; every accessor declared here is inherited by both.
		/// </summary>
		protected override Type GetTargetType() { return typeof(AreaStackedSeries2D); }
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "Border")]
		[Category("Presentation")]
		public SeriesBorder Border {
			get { return GetValue<DevExpress.Xpf.Charts.SeriesBorder>(AreaStackedSeries2D.BorderProperty, typeof(AreaStackedSeries2D)); }
			set { SetValue(AreaStackedSeries2D.BorderProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "Border")]
		public MarkupExtension Border_Source {
			// Reads through GetSource_ instead of GetValue, so it yields the MarkupExtension form
			// for BorderProperty rather than a typed SeriesBorder.
			get { return GetSource_(AreaStackedSeries2D.BorderProperty); }
			set { SetSource(AreaStackedSeries2D.BorderProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "PointAnimation")]
		[Category("Animation")]
		public AreaStacked2DFadeInAnimation PointAnimation {
			// Typed as the stacked fade-in animation, which is narrower than the
			// Area2DAnimationBase used for SeriesAnimation, so only that animation class or a
			// subclass can be assigned per point.
			get { return GetValue<AreaStacked2DFadeInAnimation>(AreaStackedSeries2D.PointAnimationProperty, typeof(AreaStackedSeries2D)); }
			set { SetValue(AreaStackedSeries2D.PointAnimationProperty, value); }
		}
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "PointAnimation")]
		public MarkupExtension PointAnimation_Source {
			get { return GetSource_(AreaStackedSeries2D.PointAnimationProperty); }
			set { SetSource(AreaStackedSeries2D.PointAnimationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "SeriesAnimation")]
		[Category("Animation")]
		public Area2DAnimationBase SeriesAnimation {
			get { return GetValue<DevExpress.Xpf.Charts.Area2DAnimationBase>(AreaStackedSeries2D.SeriesAnimationProperty, typeof(AreaStackedSeries2D)); }
			set { SetValue(AreaStackedSeries2D.SeriesAnimationProperty, value); }
		}
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "SeriesAnimation")]
		public MarkupExtension SeriesAnimation_Source {
			get { return GetSource_(AreaStackedSeries2D.SeriesAnimationProperty); }
			set { SetSource(AreaStackedSeries2D.SeriesAnimationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "Transparency")]
		[Category("Presentation")]
		public Double Transparency {
			// The setter forwards the Double exactly as given; this class applies no range check
			// or clamping.
			get { return GetValue<System.Double>(AreaStackedSeries2D.TransparencyProperty, typeof(AreaStackedSeries2D)); }
			set { SetValue(AreaStackedSeries2D.TransparencyProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "Transparency")]
		public MarkupExtension Transparency_Source {
			get { return GetSource_(AreaStackedSeries2D.TransparencyProperty); }
			set { SetSource(AreaStackedSeries2D.TransparencyProperty, value); }
		}
	}
	/// <summary>
	/// Mirrors the style's plain-value accessors for the same dependency properties and inherits
	/// the marker-series ones, but offers no markup-extension twins and no target type override.
	/// </summary>
	public class AreaStackedSeries2DTriggerExtension : MarkerSeries2DTriggerExtension {
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "Border")]
		[Category("Presentation")]
		public SeriesBorder Border {
			get { return GetValue<DevExpress.Xpf.Charts.SeriesBorder>(AreaStackedSeries2D.BorderProperty, typeof(AreaStackedSeries2D)); }
			set { SetValue(AreaStackedSeries2D.BorderProperty, value); }
		}
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "PointAnimation")]
		public AreaStacked2DFadeInAnimation PointAnimation {
			get { return GetValue<AreaStacked2DFadeInAnimation>(AreaStackedSeries2D.PointAnimationProperty, typeof(AreaStackedSeries2D)); }
			set { SetValue(AreaStackedSeries2D.PointAnimationProperty, value); }
		}
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "SeriesAnimation")]
		public Area2DAnimationBase SeriesAnimation {
			get { return GetValue<DevExpress.Xpf.Charts.Area2DAnimationBase>(AreaStackedSeries2D.SeriesAnimationProperty, typeof(AreaStackedSeries2D)); }
			set { SetValue(AreaStackedSeries2D.SeriesAnimationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "Transparency")]
		[Category("Presentation")]
		public Double Transparency {
			get { return GetValue<System.Double>(AreaStackedSeries2D.TransparencyProperty, typeof(AreaStackedSeries2D)); }
			set { SetValue(AreaStackedSeries2D.TransparencyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AreaStackedSeries2D), "ActualBorder")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public DevExpress.Xpf.Charts.SeriesBorder ActualBorder {
			get { return GetValue<DevExpress.Xpf.Charts.SeriesBorder>(AreaStackedSeries2D.ActualBorderProperty, typeof(AreaStackedSeries2D)); }
			set { SetValue(AreaStackedSeries2D.ActualBorderProperty, value); }
		}
	}
}
