/*
 * Points the content-control typed style at DropIndicator through GetTargetType, adding no
 * settings beyond those of ContentControlStyle.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class DropIndicatorStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.DropIndicator); }
	}
}
