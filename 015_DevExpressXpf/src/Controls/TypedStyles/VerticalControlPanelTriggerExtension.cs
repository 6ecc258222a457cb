/*
 * Empty, hidden trigger extension for VerticalControlPanel; any trigger properties it offers are
 * inherited from ControlTriggerExtension.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	[System.ComponentModel.Browsable(false)]
	public class VerticalControlPanelTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
	}
}
