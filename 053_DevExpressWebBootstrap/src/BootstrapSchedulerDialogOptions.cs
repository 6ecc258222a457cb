/*
 * Supplies form options for the Bootstrap scheduler, changing only the factory for dialog layout
 * settings so that dialogs get a Bootstrap-specific settings object bound to the same scheduler.
 */
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Zip;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler.Native;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapSchedulerDialogOptions : ASPxSchedulerOptionsForms {
        public BootstrapSchedulerDialogOptions(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
        /// <summary>
        /// Narrows the inherited Scheduler to BootstrapScheduler, the only type the constructor
        /// accepts, so the factory below can pass it on typed.
        /// </summary>
        protected new BootstrapScheduler Scheduler { get { return (BootstrapScheduler)base.Scheduler; } }
        protected override ASPxSchedulerDialogLayoutSettings CreateDialogLayoutSettings() {
            return new BootstrapSchedulerDialogsSettings(Scheduler);
        }
    }
}
