/*
 * Style targeting VerticalControlPanel, hidden from IntelliSense and property grids, with no typed
 * properties of its own; everything else comes from ControlStyle.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	[System.ComponentModel.Browsable(false)]
	public class VerticalControlPanelStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override System.Type GetTargetType() { return typeof(VerticalControlPanel); }
	}
}
