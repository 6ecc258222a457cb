/*
 * Trigger counterpart for BarItemListItem; it adds nothing to the IsSelected member it inherits
 * through BarItemListItemCompabilityTriggerExtension.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class BarItemListItemTriggerExtension : BarItemListItemCompabilityTriggerExtension {
	}
}
