/*
 * Hosts a dashboard viewer in a detail view and shows the dashboard stored in the view's current
 * record. The control is created with a data fill service attached for the current record. The
 * dashboard is loaded once the control exists, and again each time the current object changes,
 * after the service has been refreshed. The viewer shows nothing when the current object is not a
 * dashboard record or read permission for it is denied.
 */
using System;

using DevExpress.ExpressApp.Editors;
using DevExpress.DashboardWin;
using DevExpress.DashboardCommon;
using DevExpress.ExpressApp;
using DevExpress.Persistent.Base;
using DevExpress.DataAccess.Native.Dashboard;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Dashboards.Win {
	public class WinDashboardViewerViewItem : ViewItem {
		Dashboard dashboard;
		IObjectDataSourceCustomFillService fillService;
		void AssignDashboard(DashboardViewer control) {
			IDashboardData dashboardData = CurrentObject as IDashboardData;
			// Read permission is checked against the view's object type and object space. A
			// non-dashboard object or a denied check sets the dashboard to null, which clears any
			// dashboard shown before.
			if(dashboardData != null && DataManipulationRight.CanRead(View.ObjectTypeInfo.Type, null, dashboardData, null, View.ObjectSpace)) {
				control.Dashboard = dashboardData.LoadDashboard();
			}
			else {
				control.Dashboard = null;
			}
		}
		void DashboardViewer_Disposed(object sender, EventArgs e) {
			if(dashboard != null) {
				dashboard.Dispose();
				dashboard = null;
			}
		}
		void SetupFillService() {
			if(fillService is DashboardObjectDataSourceFillServiceBase) {
				((DashboardObjectDataSourceFillServiceBase)fillService).AllowObjectSpaceDisposing = false;
			}
		}
		void RefreshFillService() {
			if(fillService is DashboardObjectDataSourceFillServiceBase) {
				((DashboardObjectDataSourceFillServiceBase)fillService).Refresh();
			}
		}
		protected override object CreateControlCore() {
			DashboardViewer control = new DashboardViewer();
			fillService = DashboardsModule.DataProvider.AttachViewService(control.ServiceContainer, (IDashboardData)View.CurrentObject);
			SetupFillService();
			control.AllowPrintDashboard = false;
			control.Disposed += DashboardViewer_Disposed;
			control.DataSourceOptions.ObjectDataSourceLoadingBehavior = DevExpress.DataAccess.DocumentLoadingBehavior.LoadAsIs;
			return control;
		}
		protected override void OnControlCreated() {
			base.OnControlCreated();
			AssignDashboard(Viewer);
		}
		protected override void OnCurrentObjectChanged() {
			base.OnCurrentObjectChanged();
			// Changes made before the control exists are ignored, because OnControlCreated loads
			// the dashboard for whatever object is current by then.
			if(Viewer != null) {
				// The service is refreshed before the new dashboard is assigned, so the refresh
				// has already happened when the viewer loads the new dashboard.
				RefreshFillService();
				AssignDashboard(Viewer);
			}
		}
		public WinDashboardViewerViewItem(string id, Type objectType)
			: base(objectType, id) {
		}
		public DashboardViewer Viewer {
			get { return Control as DashboardViewer; }
		}
	}
}
