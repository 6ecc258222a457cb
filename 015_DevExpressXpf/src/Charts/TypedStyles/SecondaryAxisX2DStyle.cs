/*
 * Reuses every AxisX2DStyle property but overrides GetTargetType so the style targets
 * SecondaryAxisX2D instead of AxisX2D.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Charts;

	public class SecondaryAxisX2DStyle : AxisX2DStyle
	{
		protected override Type GetTargetType() {
			return typeof(SecondaryAxisX2D); 
		}
	}
}
