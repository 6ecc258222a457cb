/*
 * Declares no members; every property comes from XPFContentControlTriggerExtension.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Core.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class HeaderContentControlTriggerExtension : XPFContentControlTriggerExtension {
	}
}
