/*
 * Adds no members: the style only retargets AreaFullStackedSeries2DStyle to
 * AreaStepFullStackedSeries2D, and the trigger extension inherits everything from the full-stacked
 * one unchanged.
 */
#pragma warning disable 1591
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Runtime;
	using System.Windows;
	using System.Windows.Markup;
	using System.Xaml;
	using System.Xaml.Schema;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Charts;
	public class AreaStepFullStackedSeries2DStyle : AreaFullStackedSeries2DStyle {
		protected override Type GetTargetType() { return typeof(AreaStepFullStackedSeries2D); }
	}
	public class AreaStepFullStackedSeries2DTriggerExtension : AreaFullStackedSeries2DTriggerExtension {
	}
}
