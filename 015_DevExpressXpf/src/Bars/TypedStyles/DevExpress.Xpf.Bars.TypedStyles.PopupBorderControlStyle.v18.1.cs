/*
 * Retargets the popup-border typed style at BarPopupBorderControl, so the content size,
 * DropOpposite, IsLeft and Popup settings are inherited unchanged.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class BarPopupBorderControlStyle : DevExpress.Xpf.Core.TypedStyles.PopupBorderControlStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.BarPopupBorderControl); }
	}
}
