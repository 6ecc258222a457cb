// Stand-in for the dashboards module's helpers of dashboard records and dashboard controls: a record's XML as the dashboard model, and the services that fill a control's object data sources from the application's object spaces.
using System;
using System.Collections;
using System.ComponentModel.Design;
using System.Xml.Linq;
using DevExpress.DashboardCommon;

namespace DevExpress.ExpressApp.Dashboards {
    public static class DashboardDataExtensions {
        /// <summary>The record's XML (Content); an empty dashboard named after the record when it has none.</summary>
        public static XDocument LoadDocument(this IDashboardData data) {
            if(string.IsNullOrEmpty(data.Content)) {
                var empty = new Dashboard();
                empty.Title.Text = data.Title;
                return empty.SaveToXDocument();
            }
            return XDocument.Parse(data.Content);
        }
        public static Dashboard LoadDashboard(this IDashboardData data) {
            var dashboard = new Dashboard();
            dashboard.LoadFromXDocument(data.LoadDocument());
            return dashboard;
        }
        /// <summary>Keeps the XML as the record's Content; with SynchronizeTitle the record's Title follows the dashboard's title.</summary>
        public static void SaveDocument(this IDashboardData data, XDocument document) {
            data.Content = document.ToString();
            if(data.SynchronizeTitle) {
                var dashboard = new Dashboard();
                dashboard.LoadFromXDocument(document);
                if(!string.IsNullOrEmpty(dashboard.Title.Text)) data.Title = dashboard.Title.Text;
            }
        }
        /// <summary>Saves a dashboard the user named: the name becomes its title (and, with SynchronizeTitle, the record's).</summary>
        public static void SaveDocument(this IDashboardData data, XDocument document, string dashboardName) {
            var dashboard = new Dashboard();
            dashboard.LoadFromXDocument(document);
            if(!string.IsNullOrEmpty(dashboardName)) dashboard.Title.Text = dashboardName;
            data.SaveDocument(dashboard.SaveToXDocument());
        }
        public static void SaveDashboard(this IDashboardData data, Dashboard dashboard) { data.SaveDocument(dashboard.SaveToXDocument()); }
    }
    /// <summary>Fills a dashboard's object data sources with the objects of their class from a new object space of the application (kept until Refresh).</summary>
    public class XafObjectDataSourceFillService : DevExpress.DataAccess.Native.Dashboard.DashboardObjectDataSourceFillServiceBase {
        public XafObjectDataSourceFillService(XafApplication application, IDashboardData dashboardData, bool allowEdit) {
            Application = application;
            DashboardData = dashboardData;
            AllowEdit = allowEdit;
        }
        public XafApplication Application { get; private set; }
        public IDashboardData DashboardData { get; private set; }
        /// <summary>Whether the dashboard may be changed through the control (the designer's service) or only shown.</summary>
        public bool AllowEdit { get; private set; }
        IObjectSpace objectSpace;
        public override IList GetData(DashboardObjectDataSource dataSource) {
            Type type = dataSource.DataSourceType;
            if(type == null || Application == null) return new object[0];
            if(objectSpace == null) objectSpace = Application.CreateObjectSpace(type);
            IList result = objectSpace.GetObjects(type, null);
            if(AllowObjectSpaceDisposing) Refresh();
            return result;
        }
        /// <summary>Drops the object space, so the next GetData reads the objects anew.</summary>
        public override void Refresh() {
            if(objectSpace != null) objectSpace.Dispose();
            objectSpace = null;
        }
    }
    public static class DashboardDataProviderExtensions {
        /// <summary>Gives a dashboard designer the fill service that may change the dashboard record.</summary>
        public static IObjectDataSourceCustomFillService AttachService(this DashboardDataProvider provider, IServiceContainer container, IDashboardData dashboardData) {
            return Attach(container, new XafObjectDataSourceFillService(provider.ContextApplication, dashboardData, true));
        }
        /// <summary>Gives a dashboard viewer the fill service that only shows the dashboard.</summary>
        public static IObjectDataSourceCustomFillService AttachViewService(this DashboardDataProvider provider, IServiceContainer container, IDashboardData dashboardData) {
            return Attach(container, new XafObjectDataSourceFillService(provider.ContextApplication, dashboardData, false));
        }
        static IObjectDataSourceCustomFillService Attach(IServiceContainer container, XafObjectDataSourceFillService service) {
            container.RemoveService(typeof(IObjectDataSourceCustomFillService));
            container.AddService(typeof(IObjectDataSourceCustomFillService), service);
            return service;
        }
    }
}

