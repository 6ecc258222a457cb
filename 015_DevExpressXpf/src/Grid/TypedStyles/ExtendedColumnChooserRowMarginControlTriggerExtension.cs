/*
 * Trigger counterpart for the extended column chooser margin control; it adds nothing and reuses
 * every RowMarginControl trigger condition.
 */
using System.Windows.Controls;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Grid.TypedStyles {
	public class ExtendedColumnChooserRowMarginControlTriggerExtension : RowMarginControlTriggerExtension {	}
}
