/*
 * Trigger extension for LineFullStackedSeries2D that adds the obsolete PercentOptions property to
 * LineStackedSeries2DTriggerExtension, read and written through
 * LineFullStackedSeries2D.PercentOptionsProperty.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class LineFullStackedSeries2DTriggerExtension : LineStackedSeries2DTriggerExtension {
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(LineFullStackedSeries2D), "PercentOptions")]
		public PercentOptions PercentOptions {
			// The owner type passed with the key is LineFullStackedSeries2D, the class that
			// declares PercentOptionsProperty.
			get { return GetValue<PercentOptions>(LineFullStackedSeries2D.PercentOptionsProperty, typeof(LineFullStackedSeries2D)); }
			set { SetValue(LineFullStackedSeries2D.PercentOptionsProperty, value); }
		}
	}
}
