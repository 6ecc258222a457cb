/*
 * Places a ControlBoxButton trigger extension in Docking.TypedStyles. The fully qualified base
 * keeps the name from resolving to this class of the same name.
 */
namespace DevExpress.Xpf.Docking.TypedStyles {
	using System.Windows;
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.Docking.VisualElements;
	using DevExpress.Xpf.Docking.VisualElements.TypedStyles;
	public class ControlBoxButtonTriggerExtension : DevExpress.Xpf.Docking.VisualElements.TypedStyles.ControlBoxButtonTriggerExtension {
	}
}
