/*
 * Narrows the inherited ContentPresenterStyle to ChartContentPresenter by overriding the
 * target-type hook, and adds no properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	public class ChartContentPresenterStyle : ContentPresenterStyle {
		protected override Type GetTargetType() { return typeof(ChartContentPresenter); }
	}
}
