/*
 * Trigger counterpart of the CustomizationControl style; it derives from the user-control trigger
 * extension and exposes the same three child-control settings as typed properties. Each getter and
 * setter forwards to GetValue and SetValue, keyed by a dependency property of
 * CustomizationControl, with that class given as the owner type.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class CustomizationControlTriggerExtension : System.Windows.Controls.TypedStyles.UserControlTriggerExtension {
		/// <summary>
		/// This class declares only typed members with no _Source partner, so this property takes a
		/// CommandsCustomizationControl instance rather than a markup extension.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl), "CommandsCustomizationControl")]
		public DevExpress.Xpf.Bars.Customization.CommandsCustomizationControl CommandsCustomizationControl { get { return GetValue<DevExpress.Xpf.Bars.Customization.CommandsCustomizationControl>(DevExpress.Xpf.Bars.Customization.CustomizationControl.CommandsCustomizationControlProperty, typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl)); } set { SetValue(DevExpress.Xpf.Bars.Customization.CustomizationControl.CommandsCustomizationControlProperty, value); } }
		/// <summary>
		/// Keyed by OptionsControlProperty of CustomizationControl; the declared value type is
		/// OptionsControl itself, an instance of the control.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl), "OptionsControl")]
		public DevExpress.Xpf.Bars.Customization.OptionsControl OptionsControl { get { return GetValue<DevExpress.Xpf.Bars.Customization.OptionsControl>(DevExpress.Xpf.Bars.Customization.CustomizationControl.OptionsControlProperty, typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl)); } set { SetValue(DevExpress.Xpf.Bars.Customization.CustomizationControl.OptionsControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl), "ToolbarsCustomizationControl")]
		public DevExpress.Xpf.Bars.Customization.ToolbarsCustomizationControl ToolbarsCustomizationControl { get { return GetValue<DevExpress.Xpf.Bars.Customization.ToolbarsCustomizationControl>(DevExpress.Xpf.Bars.Customization.CustomizationControl.ToolbarsCustomizationControlProperty, typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl)); } set { SetValue(DevExpress.Xpf.Bars.Customization.CustomizationControl.ToolbarsCustomizationControlProperty, value); } }
	}
}
