/*
 * Empty trigger extension for SymbologyBase; any members come from
 * DXFrameworkElementTriggerExtension.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	public class SymbologyBaseTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DXFrameworkElementTriggerExtension {
	}
}
