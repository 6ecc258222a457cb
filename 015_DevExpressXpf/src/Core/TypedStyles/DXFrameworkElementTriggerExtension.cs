/*
 * Empty trigger extension for DXFrameworkElement, serving as the base that
 * SymbologyBaseTriggerExtension derives from.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
	using System.Windows;
	using System.Windows.Media.Animation;
	using System.Windows.Controls;
	using System.Windows.Markup;
	public class DXFrameworkElementTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
	}
}
