/*
 * Defines a typed style for DataGridColumnHeadersPresenter that adds no properties; it inherits
 * all of its ItemsControlStyle members and only overrides GetTargetType to name the presenter
 * type.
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
	public class DataGridColumnHeadersPresenterStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(System.Windows.Controls.Primitives.DataGridColumnHeadersPresenter);
		}
	}
}
