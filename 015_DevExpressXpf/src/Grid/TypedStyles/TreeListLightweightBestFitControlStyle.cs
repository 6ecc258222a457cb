/*
 * Typed style that inherits the lightweight best-fit control style unchanged and targets
 * TreeListLightweightBestFitControl.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListLightweightBestFitControlStyle : LightweightBestFitControlStyle {
		protected override Type GetTargetType() {
			return typeof(TreeListLightweightBestFitControl);
		}
	}
}
