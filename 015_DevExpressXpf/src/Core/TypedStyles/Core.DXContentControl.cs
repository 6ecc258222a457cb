/*
 * Retargets the inherited ContentControl style to DXContentControl through GetTargetType. Neither
 * class adds properties; both rely entirely on their base types.
 */
using System;
using DevExpress.Utils.Design;
using DevExpress.Xpf.Core;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.TypedStyles {
	public class DXContentControlStyle : ContentControlStyle {
		protected override Type GetTargetType() { return typeof(DXContentControl); }
	}
	public class DXContentControlTriggerExtension : ContentControlTriggerExtension {
	}
}
