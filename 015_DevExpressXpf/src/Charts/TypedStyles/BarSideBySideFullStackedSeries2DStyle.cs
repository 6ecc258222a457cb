/*
 * Adds the stacked-group setting for side-by-side full-stacked bar series to
 * BarFullStackedSeries2DStyle, whose PercentOptions members it inherits. StackedGroup is offered
 * both as a plain value and as a markup-extension source for the same dependency property.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class BarSideBySideFullStackedSeries2DStyle : BarFullStackedSeries2DStyle {
		/// <summary>
		/// Overrides the BarFullStackedSeries2D target of the parent style with the side-by-side
		/// full-stacked type.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(BarSideBySideFullStackedSeries2D);
		}
			/// <summary>
			/// Typed as object, so the style accepts a value of any type here.
			/// </summary>
			[DXTypedStyleDescription(typeof(BarSideBySideFullStackedSeries2D), "StackedGroup"), System.ComponentModel.Category("Behavior")]
		public object StackedGroup {
			get {return GetValue<object>(BarSideBySideFullStackedSeries2D.StackedGroupProperty, typeof(BarSideBySideFullStackedSeries2D)); }
			set { SetValue(BarSideBySideFullStackedSeries2D.StackedGroupProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarSideBySideFullStackedSeries2D), "StackedGroup"), System.ComponentModel.Category("Behavior")]
		public MarkupExtension StackedGroup_Source {
			get { return GetSource_(BarSideBySideFullStackedSeries2D.StackedGroupProperty); }
			set { SetSource(BarSideBySideFullStackedSeries2D.StackedGroupProperty, value); }
		}
		
	}
	
}
