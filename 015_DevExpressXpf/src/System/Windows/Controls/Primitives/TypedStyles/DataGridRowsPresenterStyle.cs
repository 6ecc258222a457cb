/*
 * Defines a typed style for DataGridRowsPresenter with no members of its own; it builds on
 * VirtualizingStackPanelStyle and only overrides GetTargetType to name the rows presenter.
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
	public class DataGridRowsPresenterStyle : System.Windows.Controls.TypedStyles.VirtualizingStackPanelStyle {
		protected override System.Type GetTargetType() {
			return typeof(System.Windows.Controls.Primitives.DataGridRowsPresenter);
		}
	}
}
