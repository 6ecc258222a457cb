/*
 * Behavior for items filtered by exactly one value. Clicks, double-clicks and SetMasterFilter all
 * set a single master filter, and the clear, drill-up and multi-select buttons stay hidden and
 * disabled. After the base handles newly loaded data, a default single master filter is applied.
 */
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
	public class SingleMasterFilterInteractivityBehavior : InteractivityBehavior {
		public override bool IsClearMasterFilterButtonVisible { get { return false; } }
		public override bool IsClearMasterFilterButtonEnabled { get { return false; } }
		public override bool IsDrillUpButtonVisible { get { return false; } }
		public override bool IsDrillUpButtonEnabled { get { return false; } }
		public override bool IsMultiSelectButtonVisible { get { return false; } }
		public override bool IsMultiSelectButtonEnabled { get { return false; } }
		public override bool IsSetMasterFilterEnabled { get { return true; } }

		public SingleMasterFilterInteractivityBehavior(IInteractivityClient interactivityClient, string itemName, IList<Dimension> interactivityDimensions, string[] targetAxis, IElementContainer elementContainer)
			: base(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer) {
		}

		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			// Only the first tuple is used, even when several arrive, and an empty list makes the
			// index throw.
			SetSingleMasterFilter(axisPointTuples[0]);
		}

		public override void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple) {
			SetSingleMasterFilter(axisPointTuple);
		}

		public override void OnDataLoaded(MultiDimensionalData mDData) {
			base.OnDataLoaded(mDData);
			// Runs after the base load so the default is chosen from the new data.
			SetDefaultSingleMasterFilter(mDData);
		}

		public override void SetMasterFilter(IList<AxisPointTuple> axisPointTuples) {
			SetSingleMasterFilter(axisPointTuples[0]);
		}
	}
}
