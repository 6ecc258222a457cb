/*
 * Typed style for LineFullStackedSeries2D that inherits the LineStackedSeries2DStyle members and
 * retargets GetTargetType. It adds one obsolete property, PercentOptions, together with its
 * _Source twin.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup;
	
	public class LineFullStackedSeries2DStyle : LineStackedSeries2DStyle {
		protected override Type GetTargetType() { return typeof(LineFullStackedSeries2D); }
		/// <summary>
		/// Obsolete makes the compiler warn on every use. Browsable(false) and
		/// EditorBrowsableState.Never hide the property from the property grid and IntelliSense,
		/// yet markup that already sets it still resolves.
		/// </summary>
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(LineFullStackedSeries2D), "PercentOptions")]
		public PercentOptions PercentOptions {
			get { return GetValue<PercentOptions>(LineFullStackedSeries2D.PercentOptionsProperty, typeof(LineFullStackedSeries2D)); }
			set { SetValue(LineFullStackedSeries2D.PercentOptionsProperty, value); }
		}
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(LineFullStackedSeries2D), "PercentOptions")]
		public MarkupExtension PercentOptions_Source { get { return GetSource_(LineFullStackedSeries2D.PercentOptionsProperty); } set { SetSource(LineFullStackedSeries2D.PercentOptionsProperty, value); } }
	}
}
