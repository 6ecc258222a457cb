/*
 * Retargets ChartContentPresenterStyle to LayoutElementPresentation and adds no properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using DevExpress.Xpf.TypedStyles;
	public class LayoutElementPresentationStyle : ChartContentPresenterStyle {
		protected override Type GetTargetType() { return typeof(LayoutElementPresentation); }
	}
}
