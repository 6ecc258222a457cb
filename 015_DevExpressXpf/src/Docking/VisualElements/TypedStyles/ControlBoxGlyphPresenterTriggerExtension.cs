/*
 * Trigger extension for ControlBoxGlyphPresenter that inherits everything from
 * ControlTriggerExtension.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using System.Windows;
	using System.Windows.Controls.TypedStyles;
	public class ControlBoxGlyphPresenterTriggerExtension : ControlTriggerExtension {
	}
}
