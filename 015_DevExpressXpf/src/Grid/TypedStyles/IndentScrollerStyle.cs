/*
 * Typed style whose only addition to the control style is naming IndentScroller as its target
 * type.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class IndentScrollerStyle : global::System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() {
			return typeof(IndentScroller);
		}
	}
}
