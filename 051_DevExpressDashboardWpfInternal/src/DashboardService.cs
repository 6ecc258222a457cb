/*
 * View service that holds the IXPFService given at construction, so view models can reach the data
 * service through IDashboardService.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.Mvvm.UI;

namespace DevExpress.DashboardWpf.Internal {
	class DashboardService : ViewServiceBase, IDashboardService {
		public DashboardService(IXPFService dataService) {
			DataService = dataService;
		}
		public IXPFService DataService { get; private set; }
	}
}
