/*
 * Empty trigger counterpart of ContentHostPresenterBaseStyle, sitting between
 * ContentPresenterTriggerExtension and ContentHostPresenterTriggerExtension.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class ContentHostPresenterBaseTriggerExtension : ContentPresenterTriggerExtension {
	}
}
