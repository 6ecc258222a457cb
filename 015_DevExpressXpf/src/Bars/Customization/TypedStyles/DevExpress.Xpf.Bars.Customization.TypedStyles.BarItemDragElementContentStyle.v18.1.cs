/*
 * Points the content-control typed style at BarItemDragElementContent through GetTargetType; every
 * settable property is inherited from ContentControlStyle.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class BarItemDragElementContentStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.Customization.BarItemDragElementContent); }
	}
}
