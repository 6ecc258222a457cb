/*
 * Extends the stacked-area style and its trigger extension to full-stacked series by adding one
 * obsolete percent-formatting property. The style reports AreaFullStackedSeries2D as its target
 * type. Each accessor reads or writes that series' own dependency property through the GetValue,
 * SetValue, GetSource_ and SetSource helpers, and every read also passes the owner type. The
 * trigger extension repeats the plain-value accessor but has no markup-extension variant.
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
	public class AreaFullStackedSeries2DStyle : AreaStackedSeries2DStyle {
		/// <summary>
		/// Narrows the target from the stacked-area series to the full-stacked one;
		/// AreaStepFullStackedSeries2DStyle overrides it again for its step variant.
		/// </summary>
		protected override Type GetTargetType() { return typeof(AreaFullStackedSeries2D); }
		[DXTypedStyleDescription(typeof(AreaFullStackedSeries2D), "PercentOptions")]
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
		[System.ComponentModel.Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public PercentOptions PercentOptions {
			get { return GetValue<DevExpress.Xpf.Charts.PercentOptions>(AreaFullStackedSeries2D.PercentOptionsProperty, typeof(AreaFullStackedSeries2D)); }
			set { SetValue(AreaFullStackedSeries2D.PercentOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AreaFullStackedSeries2D), "PercentOptions")]
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
		[System.ComponentModel.Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public MarkupExtension PercentOptions_Source {
			// This uses the same dependency property as PercentOptions, but it goes through
			// GetSource_ and SetSource, so it holds the MarkupExtension form, such as a binding or
			// resource reference, instead of a typed PercentOptions value.
			get { return GetSource_(AreaFullStackedSeries2D.PercentOptionsProperty); }
			set { SetSource(AreaFullStackedSeries2D.PercentOptionsProperty, value); }
		}
	}
	public class AreaFullStackedSeries2DTriggerExtension : AreaStackedSeries2DTriggerExtension {
		[DXTypedStyleDescription(typeof(AreaFullStackedSeries2D), "PercentOptions")]
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
		[System.ComponentModel.Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public PercentOptions PercentOptions {
			get { return GetValue<DevExpress.Xpf.Charts.PercentOptions>(AreaFullStackedSeries2D.PercentOptionsProperty, typeof(AreaFullStackedSeries2D)); }
			set { SetValue(AreaFullStackedSeries2D.PercentOptionsProperty, value); }
		}
	}
}
