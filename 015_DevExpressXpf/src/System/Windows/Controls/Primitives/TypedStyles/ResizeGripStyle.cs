/*
 * Defines a typed style for ResizeGrip with no members of its own; it inherits the ControlStyle
 * members and only overrides GetTargetType to return ResizeGrip.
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
	public class ResizeGripStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(System.Windows.Controls.Primitives.ResizeGrip);
		}
	}
}
