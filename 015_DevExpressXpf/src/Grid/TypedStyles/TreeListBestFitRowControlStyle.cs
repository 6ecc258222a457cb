/*
 * Typed style that reuses the best-fit row control style unchanged and retargets it at
 * TreeListBestFitRowControl.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListBestFitRowControlStyle : BestFitRowControlStyle {
		protected override Type GetTargetType() {
			return typeof(TreeListBestFitRowControl);
		}
	}
}
