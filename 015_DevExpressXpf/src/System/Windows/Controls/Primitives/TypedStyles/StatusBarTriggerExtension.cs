/*
 * Declares a trigger extension for StatusBar that adds UsesItemContainerTemplate to the inherited
 * ItemsControlTriggerExtension members, with no _Source form.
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
	public class StatusBarTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension {
		/// <summary>
		/// Uses the same LocalProperties.StatusBar_UsesItemContainerTemplate.Value key as the style
		/// class, with StatusBar as the owner type.
		/// </summary>
		public bool UsesItemContainerTemplate { get { return GetValue<bool>(DevExpress.Xpf.TypedStyles.LocalProperties.StatusBar_UsesItemContainerTemplate.Value, typeof(System.Windows.Controls.Primitives.StatusBar)); } set { SetValue(DevExpress.Xpf.TypedStyles.LocalProperties.StatusBar_UsesItemContainerTemplate.Value, value); } }
	}
}
