/*
 * Internal contract exposing the data service used by the dashboard.
 */
namespace DevExpress.DashboardWpf.Internal {
    using DevExpress.DashboardCommon.Native.DashboardRestfulService;

    interface IDashboardService {
        IXPFService DataService { get; }
    }
}
