/*
 * Declares a trigger extension for StatusBarItem with an empty body, offering only the members
 * inherited from ContentControlTriggerExtension.
 */
using DevExpress.Xpf.Markup;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls.TypedStyles;
using System.Windows.Controls;

namespace System.Windows.Controls.Primitives.TypedStyles {
	public class StatusBarItemTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
	}
}
