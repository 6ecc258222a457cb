/*
 * Bootstrap scheduler version of the inplace editor form block; it only passes the scheduler to
 * the base.
 */
using DevExpress.Web.ASPxScheduler.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerInplaceEditorFormBlock : InplaceEditorFormBlock {
        public BootstrapSchedulerInplaceEditorFormBlock(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
    }
}
