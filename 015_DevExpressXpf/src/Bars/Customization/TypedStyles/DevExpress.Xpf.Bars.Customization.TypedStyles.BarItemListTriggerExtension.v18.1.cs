/*
 * Trigger counterpart for BarItemList, an empty subclass that takes all its members from
 * ListBoxTriggerExtension.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class BarItemListTriggerExtension : System.Windows.Controls.TypedStyles.ListBoxTriggerExtension {
	}
}
