/*
 * An ItemsControl that wraps each item in a GaugeItemContainer, a plain ContentControl, unless the
 * item already is one and serves as its own container.
 */
using System.Windows.Controls;
using System.Windows;

namespace DevExpress.DashboardWpf.Internal {
    public class GaugeItemsControl : ItemsControl {
        protected override DependencyObject GetContainerForItemOverride() {
            return new GaugeItemContainer();
        }

        protected override bool IsItemItsOwnContainerOverride(object item) {
            return item is GaugeItemContainer;
        }
    }

    public class GaugeItemContainer : ContentControl {
    }
}
