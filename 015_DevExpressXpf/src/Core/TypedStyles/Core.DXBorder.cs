/*
 * Retargets the inherited Border style and trigger to DXBorder. No properties are added, so all of
 * them come from BorderStyle.
 */
using System;
using DevExpress.Utils.Design;
using DevExpress.Xpf.Core;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.TypedStyles {
	public class DXBorderStyle : BorderStyle {
		protected override Type GetTargetType() { return typeof(DXBorder); }
	}
	public class DXBorderTriggerExtension : BorderTriggerExtension {
	}
}
