/*
 * Trigger counterpart for BarItemListItemCompability; it declares nothing and inherits IsSelected
 * from ListBoxItemTriggerExtension.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class BarItemListItemCompabilityTriggerExtension : System.Windows.Controls.TypedStyles.ListBoxItemTriggerExtension {
	}
}
