/*
 * Retargets the content host content presenter style at FastRenderPanelContentPresenter, adding no
 * properties, so it inherits that chain's ContentPresenter properties.
 */
using System;
using System.Windows;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class FastRenderPanelContentPresenterStyle : ContentHostContentPresenterStyle {
		protected override Type GetTargetType() {
			return typeof(FastRenderPanelContentPresenter);
		}
	}
}
