/*
 * Typed style for NestedDonut2DGroupPresentation that derives directly from ChartElementBaseStyle
 * and adds no properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	
	public class NestedDonut2DGroupPresentationStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() { return typeof(NestedDonut2DGroupPresentation); }
	}
}
