/*
 * An ItemsControl that wraps each item in a PieItemContainer, a plain ContentControl, unless the
 * item already is one.
 */
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.DashboardWpf.Internal {
	public class PieItemsControl : ItemsControl {
		#region implementation
		protected override DependencyObject GetContainerForItemOverride() {
			return new PieItemContainer();
		}
		protected override bool IsItemItsOwnContainerOverride(object item) {
			return item is PieItemContainer;
		}
		#endregion
	}

	public class PieItemContainer : ContentControl {
	}
}
