/*
 * Reports the rendered width and height of the element the service is attached to, returning 0 for
 * both while nothing is attached.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.Windows;
    using DevExpress.Map;
    using DevExpress.Mvvm.UI;
    using DevExpress.Map.Native;

    public class LayoutItemSizeService : ServiceBase, ILayoutItemSizeService {
        /// <summary>
        /// Explicit interface members, so these sizes are reachable only through an
        /// ILayoutItemSizeService reference.
        /// </summary>
        double ILayoutItemSizeService.ActualWidth {
            get {
                if(AssociatedObject == null)
                    return 0;
                return AssociatedObject.ActualWidth;
            }
        }

        double ILayoutItemSizeService.ActualHeight {
            get {
                if(AssociatedObject == null)
                    return 0;
                return AssociatedObject.ActualHeight;
            }
        }
    }
}
