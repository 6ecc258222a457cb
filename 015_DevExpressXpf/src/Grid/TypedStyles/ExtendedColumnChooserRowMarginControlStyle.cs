/*
 * Typed style for ExtendedColumnChooserRowMarginControl that keeps every RowMarginControl setter.
 */
using System;
using System.Windows.Controls;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Grid.TypedStyles {
	public class ExtendedColumnChooserRowMarginControlStyle : RowMarginControlStyle {
		/// <summary>
		/// Only the target type changes from RowMarginControl.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ExtendedColumnChooserRowMarginControl);
		}	}
}
