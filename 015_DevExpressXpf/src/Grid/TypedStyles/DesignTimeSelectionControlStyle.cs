/*
 * Typed style that returns DesignTimeSelectionControl from GetTargetType and inherits all other
 * behavior from ControlStyle.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class DesignTimeSelectionControlStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(DesignTimeSelectionControl);
		}
	}
}
