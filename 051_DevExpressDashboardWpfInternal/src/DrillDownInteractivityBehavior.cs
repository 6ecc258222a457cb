/*
 * Turns every click and double-click on the item into a drill-down step and never sets a master
 * filter. Interactivity stays enabled only while the base class has a deeper dimension left, and
 * the drill-up button is always shown.
 */
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
	public class DrillDownInteractivityBehavior : InteractivityBehavior {
		public override bool IsDrillUpButtonVisible {
			get {
				return true;
			}
		}
		protected override bool IsDrillDownEnabled {
			get {
				return true;
			}
		}
		public override bool IsInteractivityEnabled {
			get {
				return CanDrillDown();
			}
		}
		public DrillDownInteractivityBehavior(IInteractivityClient interactivityClient, string itemName, IList<Dimension> interactivityDimensions, string[] targetAxis, IElementContainer elementContainer)
			: base(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer) {
		}
		/// <summary>
		/// Only the first tuple of the click is used, so the list must hold at least one.
		/// </summary>
		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			DrillDown(axisPointTuples[0]);
		}
		public override void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple) {
			DrillDown(axisPointTuple);
		}
	}
}
