/*
 * Retargets the list-box-item typed style at BarItemListItemCompability, so IsSelected, its
 * _Source member and the Selected and Unselected events are inherited from ListBoxItemStyle.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class BarItemListItemCompabilityStyle : System.Windows.Controls.TypedStyles.ListBoxItemStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.Customization.BarItemListItemCompability); }
	}
}
