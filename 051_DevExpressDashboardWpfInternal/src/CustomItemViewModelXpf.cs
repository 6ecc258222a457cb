/*
 * Describes a custom dashboard item for the WPF viewer. It reports the CustomItem type, supplies a
 * CustomItemDashboardLayoutItem for layout, and turns off printing, maximizing and drill-up for
 * the item.
 */
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.DashboardCommon;
using DevExpress.Xpf.Charts;

namespace DevExpress.DashboardWpf.Internal {
	public class CustomItemViewModelXpf : BaseDashboardItemViewModelXpf {
		public override DashboardItemType ItemType { get { return DashboardItemType.CustomItem; } }
		public override bool AllowPrintDashboardItems {
			get { return false; }
		}
		public override bool IsMaximizeButtonVisible {
			get { return false; }
		}
		public override bool IsDrillUpButtonVisible {
			get { return false; }
		}

		public CustomItemViewModelXpf(object parent, string itemName) : base(parent, itemName) { }
		public override DevExpress.DashboardWpf.DashboardLayoutItem CreateLayoutItem() {
			return new CustomItemDashboardLayoutItem();
		}
	}
}
