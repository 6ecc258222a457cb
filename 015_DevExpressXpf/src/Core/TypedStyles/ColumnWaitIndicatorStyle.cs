/*
 * Retargets every member inherited from ProgressBarStyle to ColumnWaitIndicator through
 * GetTargetType, and adds no properties of its own.
 */
using System;
using DevExpress.Utils;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Core.TypedStyles {
	using System.Windows.Controls.TypedStyles;

	public class ColumnWaitIndicatorStyle : System.Windows.Controls.TypedStyles.ProgressBarStyle {
		protected override Type GetTargetType() {
			return typeof(ColumnWaitIndicator);
		}
	}
}
