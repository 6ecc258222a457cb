/*
 * Retargets the stacked-area style to AreaStepStackedSeries2D without new members; the matching
 * trigger extension is an empty subclass of the stacked-area one.
 */
#pragma warning disable 1591
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Xaml;
	using System.Xaml.Schema;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Charts;
	public class AreaStepStackedSeries2DStyle : AreaStackedSeries2DStyle {
		protected override Type GetTargetType() { return typeof(AreaStepStackedSeries2D); }
	}
	public class AreaStepStackedSeries2DTriggerExtension : AreaStackedSeries2DTriggerExtension {
	}
}
