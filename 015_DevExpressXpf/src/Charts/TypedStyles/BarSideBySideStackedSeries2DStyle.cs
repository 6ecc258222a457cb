/*
 * Extends the stacked-bar style with a stacked-group member for side-by-side stacked series. The
 * member is offered both as a plain value and as a markup-extension source, and both forms read
 * and write the same dependency property.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class BarSideBySideStackedSeries2DStyle : BarStackedSeries2DStyle {
		/// <summary>
		/// Replaces the inherited target with the side-by-side stacked series type.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(BarSideBySideStackedSeries2D);
		}
			/// <summary>
			/// Typed as object, so any value type is accepted; the property is referenced through
			/// BarSideBySideStackedSeries2D, not through the full-stacked sibling class.
			/// </summary>
			[DXTypedStyleDescription(typeof(BarSideBySideStackedSeries2D), "StackedGroup"), System.ComponentModel.Category("Behavior")]
		public object StackedGroup {
			get {return GetValue<object>(BarSideBySideStackedSeries2D.StackedGroupProperty, typeof(BarSideBySideStackedSeries2D)); }
			set { SetValue(BarSideBySideStackedSeries2D.StackedGroupProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarSideBySideStackedSeries2D), "StackedGroup"), System.ComponentModel.Category("Behavior")]
		public MarkupExtension StackedGroup_Source {
			get { return GetSource_(BarSideBySideStackedSeries2D.StackedGroupProperty); }
			set { SetSource(BarSideBySideStackedSeries2D.StackedGroupProperty, value); }
		}
		
	}
	
}
