/*
 * Trigger counterpart for ToolbarCaptionEditorWindow, an empty subclass that inherits every member
 * from WindowTriggerExtension.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class ToolbarCaptionEditorWindowTriggerExtension : System.Windows.TypedStyles.WindowTriggerExtension {
	}
}
