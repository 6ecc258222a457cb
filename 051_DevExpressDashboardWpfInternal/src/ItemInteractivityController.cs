/*
 * Base for dashboard item interactivity controllers that share one drill-down controller. The
 * constructor obtains it from an interactivity session created for the item. It also answers the
 * item's requests for drill-down parameters and the controller itself. GetDrillDownState and
 * SetDrillDownState move drill paths between this controller and the caller.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardCommon.Server;
using DevExpress.DashboardCommon.ViewerData;
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.DashboardWpf.Internal {
	public abstract class ItemInteractivityController : InteractivityControllerBase {
		readonly IDrillDownController drillDownController;
		protected IDrillDownController DrillDownController { get { return drillDownController; } }
		readonly string[] targetAxis;

		protected ItemInteractivityController(string[] targetAxis, DataDashboardItem dataDashboardItem)
			: base(dataDashboardItem.MasterFilterMode) {
			this.targetAxis = targetAxis;
			IInteractivitySession interactivitySession = InteractivityManager.CreateSession(dataDashboardItem);
			// With no session the controller stays null, so every member below that uses it
			// requires a session to exist.
			drillDownController = interactivitySession != null ? interactivitySession.DrillDownController : null;

			// The handlers are wrapped in WeakEventHandler, which is given a lambda that
			// unsubscribes its handler from the item.
			dataDashboardItem.RequestDrillDownParameters += new DevExpress.Data.Utils.WeakEventHandler<ItemInteractivityController, RequestDrillDownParametersEventArgs, EventHandler<RequestDrillDownParametersEventArgs>>(this, (controller, o, args) => controller.OnRequestDrillDownParametersEventArgs(o, args), (weakEvent, o) => ((DataDashboardItem)o).RequestDrillDownParameters -= weakEvent.Handler, weakEvent => weakEvent.OnEvent).Handler;
			dataDashboardItem.RequestDrillDownController += new DevExpress.Data.Utils.WeakEventHandler<ItemInteractivityController, RequestDrillDownControllerEventArgs, EventHandler<RequestDrillDownControllerEventArgs>>(this, (controller, o, args) => controller.OnRequestDrillDownControllerEventArgs(o, args), (weakEvent, o) => ((DataDashboardItem)o).RequestDrillDownController -= weakEvent.Handler, weakEvent => weakEvent.OnEvent).Handler;
		}
		protected virtual void OnRequestDrillDownParametersEventArgs(object sender, RequestDrillDownParametersEventArgs args) {
			args.Parameters = (IDrillDownParameters)DrillDownController;
		}
		protected virtual void OnRequestDrillDownControllerEventArgs(object sender, RequestDrillDownControllerEventArgs args) {
			args.Controller = DrillDownController;
		}
		public override Dictionary<string, IList> GetDrillDownState() {
			Dictionary<string, IList> state = new Dictionary<string, IList>();
			IList<object> drillDownValues = drillDownController.DrillDownUniqueValues;
			// Only non-empty paths are reported. The values are copied and keyed by the first
			// target axis; otherwise the dictionary is empty.
			if(drillDownValues != null && drillDownValues.Count > 0) {
				state.Add(targetAxis[0], new List<object>(drillDownValues));
			}
			return state;
		}
		protected void SetDrillDownState(DrillDownPerformedEventArgs e, bool raiseEvent = true) {
			// A null value list becomes an empty path, and the values are copied into a new list.
			// Raising DrillDownPerformed is optional so callers can defer it.
			drillDownController.SetDrillDownState(new DashboardItemStateInternal { DrillDownState = new List<object>(e.DrillDownValues ?? (IEnumerable<object>)new object[0]) });
			if(raiseEvent)
				RaiseDrillDownPerformed(e);
		}
	}
}
