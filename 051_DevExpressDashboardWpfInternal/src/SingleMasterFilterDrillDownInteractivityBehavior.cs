/*
 * Keeps one master-filter selection that follows the drill level. Clicks select one tuple,
 * double-clicks drill down, and after each data load the first point is selected when no selection
 * exists. Drill-down clears the selection, so the next load picks the first point at the new
 * level. Drill-up reselects the tuple that led into the level being left. The clear-filter and
 * multi-select buttons are hidden and disabled.
 */
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
	public class SingleMasterFilterDrillDownInteractivityBehavior : InteractivityBehavior {
		public override bool IsClearMasterFilterButtonVisible {
			get {
				return false;
			}
		}
		public override bool IsClearMasterFilterButtonEnabled {
			get {
				return false;
			}
		}
		public override bool IsMultiSelectButtonVisible {
			get {
				return false;
			}
		}
		public override bool IsMultiSelectButtonEnabled {
			get {
				return false;
			}
		}
		public override bool IsDrillUpButtonVisible {
			get {
				return true;
			}
		}
		public override bool IsSetMasterFilterEnabled {
			get {
				return true;
			}
		}
		protected override bool IsDrillDownEnabled {
			get {
				return true;
			}
		}
		protected override bool IsDrillDownMasterFilterAffectsItems {
			get {
				return true;
			}
		}
		public SingleMasterFilterDrillDownInteractivityBehavior(IInteractivityClient interactivityClient, string itemName, IList<Dimension> interactivityDimensions, string[] targetAxis, IElementContainer elementContainer) : base(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer) {

		}
		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			// Only the first tuple is used, so the list must hold at least one.
			SetSingleMasterFilter(axisPointTuples[0]);
		}
		public override void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple) {
			DrillDown(axisPointTuple);
		}
		public override void OnDataLoaded(MultiDimensionalData mDData) {
			// The base restore runs first, so the default selection applies only when no saved
			// selection was restored.
			base.OnDataLoaded(mDData);
			SetDefaultSingleMasterFilter(mDData);
		}
		public override void SetMasterFilter(IList<AxisPointTuple> axisPointTuples) {
			SetSingleMasterFilter(axisPointTuples[0]);
		}
		/// <summary>
		/// Runs before DrillUp removes the last level, so the tuple of the level being left becomes
		/// the selection.
		/// </summary>
		protected override void ClearDrillDownFilterValues(List<AxisPointTuple> drillDownValues) {
			base.ClearDrillDownFilterValues(drillDownValues);
			AxisPointTuple axisPointTuple = drillDownValues.LastOrDefault();
			if(axisPointTuple != null)
				SetMasterFilterValue(axisPointTuple, false);
		}
	}
}
