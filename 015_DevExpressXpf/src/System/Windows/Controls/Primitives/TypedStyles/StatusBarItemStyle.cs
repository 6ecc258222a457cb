/*
 * Defines a typed style for the Primitives StatusBarItem with no properties of its own; it
 * inherits the ContentControlStyle members and only overrides GetTargetType.
 */
using DevExpress.Xpf.Markup;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles.Serialization;
using System;

namespace System.Windows.Controls.Primitives.TypedStyles {
	public class StatusBarItemStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(System.Windows.Controls.Primitives.StatusBarItem);
		}
	}
}
