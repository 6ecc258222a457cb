/*
 * Docking layout manager whose factories produce dashboard groups and items; the empty OnLoaded
 * replaces the base loaded handling.
 */
using System.Windows;
using DevExpress.Xpf.Docking;

namespace DevExpress.DashboardWpf.Internal {
	public class DashboardLayoutManager : DockLayoutManager {
		protected override LayoutGroup CreateLayoutGroup() {
			return new DashboardLayoutGroup();
		}
		protected override LayoutControlItem CreateLayoutControlItem() {
			return new DashboardLayoutItem();
		}
		protected override void OnLoaded() {
		}
	}
}
