/*
 * Empty trigger counterpart of FastRenderPanelContentPresenterStyle, derived from the content host
 * content presenter trigger extension.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class FastRenderPanelContentPresenterTriggerExtension : ContentHostContentPresenterTriggerExtension {
	}
}
