/*
 * Uses the item only as a master filter, with no drill-down. Clicks, double-clicks and
 * SetMasterFilter replace the selection, or under Ctrl, Shift or multi-select mode add and toggle
 * tuples. The selection is committed unless multi-select mode is on.
 */
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
	public class MultipleMasterFilterInteractivityBehavior : InteractivityBehavior {
		public override bool IsMultiSelectButtonVisible {
			get {
				return true;
			}
		}
		public override bool IsMultiSelectButtonEnabled {
			get {
				return true;
			}
		}
		public override bool IsClearMasterFilterButtonVisible {
			get {
				return true;
			}
		}
		public override bool IsSetMasterFilterEnabled {
			get {
				return true;
			}
		}
		public MultipleMasterFilterInteractivityBehavior(IInteractivityClient interactivityClient, string itemName, IList<Dimension> interactivityDimensions, string[] targetAxis, IElementContainer elementContainer) : base(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer) {
		}
		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			SetMultipleMasterFilter(axisPointTuples);
		}
		public override void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple) {
			// A double-click acts as a click on a single tuple.
			SetMultipleMasterFilter(new List<AxisPointTuple>() { axisPointTuple });
		}
		public override void SetMasterFilter(IList<AxisPointTuple> axisPointTuples) {
			SetMultipleMasterFilter(axisPointTuples);
		}
	}
}
