/*
 * Typed style that returns HeaderContentControl from GetTargetType and inherits its remaining
 * members from XPFContentControlStyle in the Core typed-styles namespace.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class HeaderContentControlStyle : XPFContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(HeaderContentControl);
		}
	}
}
