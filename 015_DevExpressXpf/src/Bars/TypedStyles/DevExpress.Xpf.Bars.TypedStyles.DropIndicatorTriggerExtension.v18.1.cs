/*
 * Trigger counterpart for DropIndicator; an empty subclass of ContentControlTriggerExtension with
 * no members of its own.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class DropIndicatorTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
	}
}
