/*
 * Defines a typed style for DataGridDetailsPresenter with no members of its own; it reuses
 * ContentPresenterStyle and only overrides GetTargetType to return the details presenter type.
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
	public class DataGridDetailsPresenterStyle : System.Windows.Controls.TypedStyles.ContentPresenterStyle {
		protected override System.Type GetTargetType() {
			return typeof(System.Windows.Controls.Primitives.DataGridDetailsPresenter);
		}
	}
}
