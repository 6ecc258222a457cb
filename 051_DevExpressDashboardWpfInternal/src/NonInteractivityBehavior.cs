/*
 * Makes an item inert: it reports interactivity as disabled and ignores clicks and double-clicks.
 * Base state handling such as the ItemState reset and the restore in OnDataLoaded still runs.
 */
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
	public class NonInteractivityBehavior : InteractivityBehavior {
		public override bool IsInteractivityEnabled {
			get {
				return false;
			}
		}
		public NonInteractivityBehavior(IInteractivityClient interactivityClient, string itemName, IList<Dimension> interactivityDimensions, string[] targetAxis, IElementContainer elementContainer)
			: base(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer) {
		}
		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) { }
		public override void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple) { }
	}
}
