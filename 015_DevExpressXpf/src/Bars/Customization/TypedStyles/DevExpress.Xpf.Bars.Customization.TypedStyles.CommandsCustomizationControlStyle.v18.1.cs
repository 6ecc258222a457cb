/*
 * Points the user-control typed style at CommandsCustomizationControl through GetTargetType and
 * adds no properties beyond those of UserControlStyle.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class CommandsCustomizationControlStyle : System.Windows.Controls.TypedStyles.UserControlStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.Customization.CommandsCustomizationControl); }
	}
}
