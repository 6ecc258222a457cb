/*
 * Event data that gives handlers the Bootstrap popup menu about to be shown, kept in a readonly
 * field; a null menu is reported through Exceptions.ThrowArgumentNullException.
 */
using System;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapSchedulerPopupMenuShowingEventArgs : EventArgs {
        private readonly BootstrapSchedulerPopupMenu menu;

        public BootstrapSchedulerPopupMenuShowingEventArgs(BootstrapSchedulerPopupMenu menu) {
            if (menu == null)
                Exceptions.ThrowArgumentNullException("menu");
            this.menu = menu;
        }

        public BootstrapSchedulerPopupMenu Menu { get { return menu; } }
    }
}
