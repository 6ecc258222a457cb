/*
 * Represents a group dashboard item in the WPF viewer. It has no layout item of its own and
 * exports through the whole-dashboard path.
 */
using System.Collections.Generic;
using System.Windows;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardWpf.Internal;
namespace DevExpress.DashboardWpf.Internal {
	public class GroupViewModelXpf : BaseDashboardItemViewModelXpf {
		public GroupViewModelXpf(object parent, string itemName) : base(parent, itemName) {
		}
		public override DashboardItemType ItemType { get { return DashboardItemType.Group; } }
		public override DashboardLayoutItem CreateLayoutItem() {
			// Returning null means no layout item is created for a group.
			return null;
		}
		public override IList<string> GetPdfProperties() {
			return PdfPropertiesContainer.ExportToPdfDashboardOptions;
		}
		public override void ExportTo(DashboardExportFormat dashboardExportFormat, string fileName, IDashboardExportOptions options, string caption, Size size) {
			// An empty size skips the export entirely. Otherwise the width and height are
			// truncated to integers, and the entire dashboard is exported, not just this group.
			if(size.IsEmpty)
				return;
			DashboardViewModel.PerformExport(fileName, caption, dashboardExportFormat, DashboardExportMode.EntireDashboard, options, (int)size.Width, (int)size.Height);
		}
	}
}
