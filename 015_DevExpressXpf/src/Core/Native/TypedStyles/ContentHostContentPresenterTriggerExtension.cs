/*
 * Trigger counterpart of ContentHostContentPresenterStyle; it adds no members to the inherited
 * ContentPresenter trigger extension.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class ContentHostContentPresenterTriggerExtension : ContentPresenterTriggerExtension {
	}
}
