/*
 * Adapts the view's visible interval block to the Bootstrap scheduler. It creates a Bootstrap
 * interval control. While preparing the control hierarchy, it sets that control's adaptivity and
 * CSS class from the scheduler.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerViewVisibleIntervalBlock : ViewVisibleIntervalBlock {
		public BootstrapSchedulerViewVisibleIntervalBlock(BootstrapScheduler scheduler) : base(scheduler) { }
		public BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Owner; } }
		protected BootstrapSchedulerViewVisibleInterval IntervalControl { get { return (BootstrapSchedulerViewVisibleInterval)base.IntervalControl; } }
		protected override ASPxViewVisibleInterval CreateViewVisibleInterval() {
			return new BootstrapSchedulerViewVisibleInterval();
		}
		protected internal override void PrepareControlHierarchyCore() {
			// There is nothing to configure until the interval control exists.
			if(IntervalControl == null)
				return;
			// Adaptivity stays on only when the owner enables it and the block is visible, so a
			// hidden block turns it off.
			IntervalControl.OptionsAdaptivity.Enabled = Owner.OptionsAdaptivity.Enabled && IsBlockVisible;
			IntervalControl.CssClasses.Control = Scheduler.CssClasses.ViewVisibleInterval;
		}
	}
}
