/*
 * Derives from BarPopupBorderControlStyle and retargets it at RadialMenuPopupBorderControl,
 * inheriting all popup-border settings without adding any.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class RadialMenuPopupBorderControlStyle : BarPopupBorderControlStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.RadialMenuPopupBorderControl); }
	}
}
