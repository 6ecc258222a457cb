/*
 * Declares a trigger extension for ResizeGrip with an empty body, exposing only the members
 * inherited from ControlTriggerExtension.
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
	public class ResizeGripTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
	}
}
