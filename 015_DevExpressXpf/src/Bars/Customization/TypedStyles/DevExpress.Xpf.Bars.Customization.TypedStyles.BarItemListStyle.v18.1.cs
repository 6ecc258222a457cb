/*
 * Points the list-box typed style at BarItemList through GetTargetType; every settable property is
 * inherited from ListBoxStyle, and none is added here.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class BarItemListStyle : System.Windows.Controls.TypedStyles.ListBoxStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.Customization.BarItemList); }
	}
}
