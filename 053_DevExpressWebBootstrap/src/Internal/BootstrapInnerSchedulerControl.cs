/*
 * Inner scheduler control for a Bootstrap scheduler; it adds nothing except requiring a
 * BootstrapScheduler at construction.
 */
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapInnerSchedulerControl : ASPxInnerSchedulerControl {
        public BootstrapInnerSchedulerControl(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
    }
}
