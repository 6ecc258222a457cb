/*
 * Treemap interactivity controller that sends a click carrying more than one tuple straight to
 * SetMasterFilter, and leaves single-tuple clicks to the configured behavior.
 */
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
	public class TreemapInteractivityController : InteractivityController {
		public TreemapInteractivityController(string[] targetAxis, IInteractivityClient interactivityClient, DataDashboardItem dataDashboardItem)
			: base(targetAxis, interactivityClient, dataDashboardItem) {
		}
		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			if (axisPointTuples.Count > 1) {
				SetMasterFilter(axisPointTuples);
				return;
			}
			base.ProcessMouseClick(axisPointTuples);
		}
	}
}
