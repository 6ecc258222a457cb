/*
 * Layout item view model with width and height as GridLength values, flags for whether each is
 * set, and its dashboard view model.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.Windows;
    using DevExpress.DashboardCommon.ViewModel;

    public interface ILayoutItemViewModel {
        bool IsItemWidthSet { get; set; }
        bool IsItemHeightSet { get; set; }
        GridLength ItemWidth { get; set; }
        GridLength ItemHeight { get; set; }
        DashboardViewModelXpf DashboardViewModel { get; }
    }
}
