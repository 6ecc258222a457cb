/*
 * Lets clicks build a master filter of one or many tuples and lets double-clicks drill down. Ctrl,
 * Shift or multi-select mode make clicks add or toggle tuples. Drilling down clears the selection
 * and updates affected items. Drilling up reselects the tuple that led into the level being left.
 */
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
	public class MultipleMasterFilterDrillDownInteractivityBehavior : InteractivityBehavior {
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
		public MultipleMasterFilterDrillDownInteractivityBehavior(IInteractivityClient interactivityClient, string itemName, IList<Dimension> interactivityDimensions, string[] targetAxis, IElementContainer elementContainer) : base(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer) {
		}
		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			// A click commits without a forced update; SetMasterFilter below uses the default
			// forced update.
			SetMultipleMasterFilter(axisPointTuples, false);
		}
		public override void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple) {
			DrillDown(axisPointTuple);
		}
		public override void SetMasterFilter(IList<AxisPointTuple> axisPointTuples) {
			SetMultipleMasterFilter(axisPointTuples);
		}
		/// <summary>
		/// Called from DrillUp before the last level is removed, so LastOrDefault is the tuple of
		/// the level being left and becomes the only selection. It is null only when the path is
		/// empty.
		/// </summary>
		protected override void ClearDrillDownFilterValues(List<AxisPointTuple> drillDownValues) {
			base.ClearDrillDownFilterValues(drillDownValues);
			AxisPointTuple axisPointTuple = drillDownValues.LastOrDefault();
			if(axisPointTuple != null)
				SetMasterFilterValue(axisPointTuple, false);
		}
	}
}
