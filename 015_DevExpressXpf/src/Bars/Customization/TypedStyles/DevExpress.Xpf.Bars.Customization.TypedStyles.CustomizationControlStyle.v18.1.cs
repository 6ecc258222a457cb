/*
 * Targets CustomizationControl with a user-control typed style and adds three settings, each
 * holding a child control instance typed as CommandsCustomizationControl, OptionsControl or
 * ToolbarsCustomizationControl. Every setting is a pair of members keyed by the same dependency
 * property of CustomizationControl. The typed getter and setter forward to GetValue and SetValue
 * with CustomizationControl as the owner type. The _Source member forwards to GetSource_ and
 * SetSource so that a markup extension can supply the value.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class CustomizationControlStyle : System.Windows.Controls.TypedStyles.UserControlStyle {
		/// <summary>
		/// Returns CustomizationControl as the style's target type; the three dependency properties
		/// used below are all declared on that class.
		/// </summary>
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl); }
		/// <summary>
		/// The attribute gives the owner type and the property name as a string, so renaming this
		/// C# property leaves the described name unchanged.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl), "CommandsCustomizationControl")]
		public DevExpress.Xpf.Bars.Customization.CommandsCustomizationControl CommandsCustomizationControl { get { return GetValue<DevExpress.Xpf.Bars.Customization.CommandsCustomizationControl>(DevExpress.Xpf.Bars.Customization.CustomizationControl.CommandsCustomizationControlProperty, typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl)); } set { SetValue(DevExpress.Xpf.Bars.Customization.CustomizationControl.CommandsCustomizationControlProperty, value); } }
		/// <summary>
		/// Addresses CommandsCustomizationControlProperty just as the member above does, so the
		/// typed value and the markup extension describe one and the same property of the control.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl), "CommandsCustomizationControl")]
		public System.Windows.Markup.MarkupExtension CommandsCustomizationControl_Source { get { return GetSource_(DevExpress.Xpf.Bars.Customization.CustomizationControl.CommandsCustomizationControlProperty); } set { SetSource(DevExpress.Xpf.Bars.Customization.CustomizationControl.CommandsCustomizationControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl), "OptionsControl")]
		public DevExpress.Xpf.Bars.Customization.OptionsControl OptionsControl { get { return GetValue<DevExpress.Xpf.Bars.Customization.OptionsControl>(DevExpress.Xpf.Bars.Customization.CustomizationControl.OptionsControlProperty, typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl)); } set { SetValue(DevExpress.Xpf.Bars.Customization.CustomizationControl.OptionsControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl), "OptionsControl")]
		public System.Windows.Markup.MarkupExtension OptionsControl_Source { get { return GetSource_(DevExpress.Xpf.Bars.Customization.CustomizationControl.OptionsControlProperty); } set { SetSource(DevExpress.Xpf.Bars.Customization.CustomizationControl.OptionsControlProperty, value); } }
		/// <summary>
		/// Follows the same getter, setter and source pattern as the two settings above, here for
		/// ToolbarsCustomizationControlProperty with a ToolbarsCustomizationControl value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl), "ToolbarsCustomizationControl")]
		public DevExpress.Xpf.Bars.Customization.ToolbarsCustomizationControl ToolbarsCustomizationControl { get { return GetValue<DevExpress.Xpf.Bars.Customization.ToolbarsCustomizationControl>(DevExpress.Xpf.Bars.Customization.CustomizationControl.ToolbarsCustomizationControlProperty, typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl)); } set { SetValue(DevExpress.Xpf.Bars.Customization.CustomizationControl.ToolbarsCustomizationControlProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.CustomizationControl), "ToolbarsCustomizationControl")]
		public System.Windows.Markup.MarkupExtension ToolbarsCustomizationControl_Source { get { return GetSource_(DevExpress.Xpf.Bars.Customization.CustomizationControl.ToolbarsCustomizationControlProperty); } set { SetSource(DevExpress.Xpf.Bars.Customization.CustomizationControl.ToolbarsCustomizationControlProperty, value); } }
	}
}
