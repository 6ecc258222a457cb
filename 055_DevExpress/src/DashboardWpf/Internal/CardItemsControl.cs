/*
 * Makes an items control wrap each data item in a CardItemContainer, a plain content control,
 * unless the item already is one.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.Windows;
    using System.Windows.Controls;

    public class CardItemsControl : ItemsControl {
        protected override DependencyObject GetContainerForItemOverride() {
            return new CardItemContainer();
        }
        protected override bool IsItemItsOwnContainerOverride(object item) {
            return item is CardItemContainer;
        }
    }
    public class CardItemContainer : ContentControl { }
}
