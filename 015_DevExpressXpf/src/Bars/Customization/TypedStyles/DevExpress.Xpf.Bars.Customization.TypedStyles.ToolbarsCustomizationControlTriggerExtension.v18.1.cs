/*
 * Trigger counterpart for ToolbarsCustomizationControl; an empty subclass whose members all come
 * from UserControlTriggerExtension.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class ToolbarsCustomizationControlTriggerExtension : System.Windows.Controls.TypedStyles.UserControlTriggerExtension {
	}
}
