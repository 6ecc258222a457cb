/*
 * Derives from BarItemListItemCompabilityStyle and overrides GetTargetType again, so the same
 * inherited list-box-item settings target BarItemListItem.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class BarItemListItemStyle : BarItemListItemCompabilityStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.Customization.BarItemListItem); }
	}
}
