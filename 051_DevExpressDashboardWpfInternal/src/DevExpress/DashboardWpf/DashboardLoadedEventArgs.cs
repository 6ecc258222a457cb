/*
 * Carries the loaded Dashboard for a dashboard-loaded notification.
 */
using DevExpress.DashboardCommon;

namespace DevExpress.DashboardWpf {
    public class DashboardLoadedEventArgs {
        public Dashboard Dashboard { get; set; }
    }
}
