/*
 * UI Automation peer for the dashboard control that reports the DashboardLayoutManager found under
 * the control as its single child, or falls back to the default children when none is found.
 */
namespace DevExpress.DashboardWpf.Automation {
	using System.Collections.Generic;
	using System.Windows;
	using System.Windows.Automation.Peers;
	using DevExpress.DashboardWpf.Internal;
	using DevExpress.Mvvm.Native;
	using DevExpress.Xpf.Core.Native;
	public class DashboardControlAutomationPeer : FrameworkElementAutomationPeer {
		DashboardControl DashboardControl {
			get {
				return (DashboardControl)Owner;
			}
		}
		public DashboardControlAutomationPeer(DashboardControl owner) : base(owner) { }
		void DockLayoutUnloaded(object sender, RoutedEventArgs e) {
			UIElementAutomationPeer.FromElement(Owner).Do(x => x.ResetChildrenCache());
		}
		protected override List<AutomationPeer> GetChildrenCore() {
			DashboardLayoutManager manager = LayoutHelper.FindElementByType<DashboardLayoutManager>(DashboardControl);
			if(manager == null)
				return base.GetChildrenCore();
			// When the layout manager unloads, the control's peer drops its cached children, so
			// the next query searches the tree again; the handler is attached again on every
			// children request.
			manager.Unloaded += DockLayoutUnloaded;
			return new List<AutomationPeer> { UIElementAutomationPeer.CreatePeerForElement(manager) };
		}
	}
}
