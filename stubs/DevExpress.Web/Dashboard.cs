// Stand-in for the dashboard engine behind the web dashboard control (configurator, storages, export options, events):
// a plain host that keeps dashboards as XML, lists and serves them; it computes no dashboard data.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Web;
using System.Web.Script.Serialization;
using System.Web.UI;
using System.Xml.Linq;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardWeb.Native;
using DevExpress.Web.Internal;

namespace DevExpress.DashboardCommon {
    public enum MapExportSizeMode { None, Zoom }
    public enum TreemapExportSizeMode { None, Zoom }
    public enum RangeFilterExportSizeMode { None, Stretch, Zoom }

    /// <summary>The options of one export format.</summary>
    public interface IDashboardExportOptions { }
    public partial class DashboardPdfExportOptions : IDashboardExportOptions {
        public DashboardFontInfo FontInfo { get; } = new DashboardFontInfo();
        public bool GridFitToPageWidth { get; set; } = true;
        public bool GridPrintHeadersOnEveryPage { get; set; } = true;
        public bool PivotPrintHeadersOnEveryPage { get; set; } = true;
        public bool PieAutoArrangeContent { get; set; } = true;
        public bool CardAutoArrangeContent { get; set; } = true;
        public bool GaugeAutoArrangeContent { get; set; } = true;
        public MapExportSizeMode MapSizeMode { get; set; } = MapExportSizeMode.Zoom;
        public bool MapAutomaticPageLayout { get; set; } = true;
        public TreemapExportSizeMode TreemapSizeMode { get; set; } = TreemapExportSizeMode.Zoom;
        public bool TreemapAutomaticPageLayout { get; set; } = true;
        public RangeFilterExportSizeMode RangeFilterSizeMode { get; set; } = RangeFilterExportSizeMode.Stretch;
        public bool RangeFilterAutomaticPageLayout { get; set; } = true;
    }
    public partial class DashboardImageExportOptions : IDashboardExportOptions {
        public DashboardFontInfo FontInfo { get; } = new DashboardFontInfo();
    }
    public partial class DashboardExcelExportOptions : IDashboardExportOptions { }

    /// <summary>The state (filters, drill-down) that a dashboard opens in.</summary>
    public partial class DashboardState {
        /// <summary>
        /// This stub always returns an empty DashboardState element, whatever the state holds,
        /// unlike the library's DashboardState, which writes its filters, drill-down and other item
        /// state into the element.
        /// </summary>
        public XElement SaveToXml() { return new XElement("DashboardState"); }
    }

    /// <summary>Fills object data sources on request.</summary>
    public interface IObjectDataSourceCustomFillService { }
}

namespace DevExpress.DashboardCommon.Printing {
    public class DashboardFontInfo {
        public bool UseCustomFontInfo { get; set; }
        public string Name { get; set; }
        public byte GdiCharSet { get; set; } = 1;
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>Licence provider of the dashboard. No licence exists: every request is refused.</summary>
    public class DXDashboardLicenseProvider : LicenseProvider {
        public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
            if(allowExceptions) throw new LicenseException(type, instance, "No licence for " + type.Name + ".");
            return null;
        }
    }

    public static class ExtractCacheOptionsInitializer {
        public static bool PersistenceCacheInitialized { get; private set; }
        public static void InitializePersistenceCache() { PersistenceCacheInitialized = true; }
    }
}

namespace DevExpress.DashboardCommon.Native.DashboardRestfulService {
    /// <summary>Something whose data session (cached dashboard data) has an id.</summary>
    public interface IDataSessionConsumer {
        string GetDataSessionId();
    }
}

namespace DevExpress.DataAccess.ConnectionParameters {
    public abstract class DataConnectionParametersBase { }
}

namespace DevExpress.DataAccess.Web {
    public interface IDataSourceWizardConnectionStringsProvider {
        Dictionary<string, string> GetConnectionDescriptions();
        DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase GetDataConnectionParameters(string name);
    }
}

namespace DevExpress.DataAccess.Sql {
    public interface IDBSchemaProvider { }
    public interface IDBSchemaProviderEx { }
}

namespace DevExpress.DashboardWeb.Designer.Native {
    /// <summary>The client UI's strings that the server translates.</summary>
    public static class LocalizationInitializer {
        public static Dictionary<string, string> GetLocalization() {
            return new Dictionary<string, string> {
                { "DashboardStringId.ButtonOK", "OK" },
                { "DashboardStringId.ButtonCancel", "Cancel" },
            };
        }
    }
}

namespace DevExpress.DashboardWeb.Localization {
    public enum DashboardWebStringId { ButtonOK, ButtonCancel }
}

namespace DevExpress.XtraReports.Web {
    /// <summary>Exports a dashboard of a configurator's storage; it only checks that the dashboard exists, as no document engine is here.</summary>
    public class WebDashboardExporter {
        public WebDashboardExporter(DevExpress.DashboardWeb.DashboardConfigurator configurator)
            : this(configurator, new DashboardPdfExportOptions(), new DashboardImageExportOptions(), new DashboardExcelExportOptions()) { }
        /// <summary>
        /// The constructor only stores the configurator and the three option sets. Unlike the
        /// library's WebDashboardExporter, this stub has no methods that produce a PDF, image or
        /// Excel document.
        /// </summary>
        public WebDashboardExporter(DevExpress.DashboardWeb.DashboardConfigurator configurator, DashboardPdfExportOptions pdf, DashboardImageExportOptions image, DashboardExcelExportOptions excel) {
            Configurator = configurator;
            PdfExportOptions = pdf;
            ImageExportOptions = image;
            ExcelExportOptions = excel;
        }
        public DevExpress.DashboardWeb.DashboardConfigurator Configurator { get; private set; }
        public DashboardPdfExportOptions PdfExportOptions { get; private set; }
        public DashboardImageExportOptions ImageExportOptions { get; private set; }
        public DashboardExcelExportOptions ExcelExportOptions { get; private set; }
    }
}

namespace DevExpress.Services {
    /// <summary>A service provider whose services can be replaced.</summary>
    public interface IDXServiceContainer : IServiceProvider, System.ComponentModel.Design.IServiceContainer { }
}
namespace DevExpress.Services.Implementation {
    public class DXServiceContainer : System.ComponentModel.Design.ServiceContainer, DevExpress.Services.IDXServiceContainer { }
}

namespace DevExpress.DashboardWeb.Native {
    /// <summary>A named value that an options object writes to JSON, read when written.</summary>
    public class JSONPropertyInfo {
        public JSONPropertyInfo(string name, Func<object> getter) { Name = name; Getter = getter; }
        public string Name { get; private set; }
        public Func<object> Getter { get; private set; }
    }

    /// <summary>Options written to the client as a JSON object of the properties that PrepareJSonPropertyInfo lists.</summary>
    public abstract class OptionsBase : IJSONCustomObject {
        List<JSONPropertyInfo> properties;
        List<JSONPropertyInfo> Properties {
            get {
                if(properties == null) {
                    properties = new List<JSONPropertyInfo>();
                    PrepareJSonPropertyInfo(properties);
                }
                return properties;
            }
        }
        protected abstract void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo);
        public abstract void Assign(OptionsBase options);
        int IJSONCustomObject.PropertiesCount { get { return Properties.Count; } }
        string IJSONCustomObject.GetPropertyName(int index) { return Properties[index].Name; }
        object IJSONCustomObject.GetPropertyValue(int index) { return Properties[index].Getter(); }
        public override string ToString() { return string.Empty; }
    }

    /// <summary>Raises the control's storage events around the storage's work.</summary>
    public interface IEventStorageProvider {
        void RaiseDashboardLoading(DevExpress.DashboardWeb.DashboardLoadingWebEventArgs args);
        void RaiseDashboardAdding(DevExpress.DashboardWeb.DashboardAddingWebEventArgs args);
        void RaiseDashboardSaving(DevExpress.DashboardWeb.DashboardSavingWebEventArgs args);
        void RaiseRequestDashboardIDs(DevExpress.DashboardWeb.RequestDashboardIDsWebEventArgs args);
    }

    /// <summary>Holds one dashboard, which cannot be saved under another id.</summary>
    public class SingleDashboardStorage : DevExpress.DashboardWeb.IDashboardStorage {
        XDocument dashboard;
        public SingleDashboardStorage(XDocument dashboard) { this.dashboard = dashboard; }
        public IEnumerable<DevExpress.DashboardWeb.DashboardInfo> GetAvailableDashboardsInfo() {
            return new[] { new DevExpress.DashboardWeb.DashboardInfo { ID = "DashboardID", Name = DevExpress.DashboardWeb.DashboardInfo.TitleOf(dashboard, "Dashboard") } };
        }
        public XDocument LoadDashboard(string dashboardID) { return dashboard; }
        public void SaveDashboard(string dashboardID, XDocument dashboard) { this.dashboard = dashboard; }
    }

    /// <summary>Generates the handler URLs of the client's actions.</summary>
    public static class UrlGenerator {
        public static string Generate(string actionName, string handlerUri, IDictionary<string, object> parameters) {
            string url = (string.IsNullOrEmpty(handlerUri) ? "DXDD.axd" : handlerUri) + "?action=" + HttpUtility.UrlEncode(actionName);
            if(parameters != null)
                foreach(KeyValuePair<string, object> p in parameters)
                    url += "&" + HttpUtility.UrlEncode(p.Key) + "=" + HttpUtility.UrlEncode(Convert.ToString(p.Value));
            return url;
        }
    }

    /// <summary>A set of action URLs for one area of the client.</summary>
    public abstract class UrlContainer {
        readonly Func<string, string> getUrl;
        protected UrlContainer(Func<string, string> getUrl) { this.getUrl = getUrl; }
        protected abstract string[] ActionNames { get; }
        public IDictionary<string, string> GetUrls() {
            Dictionary<string, string> result = new Dictionary<string, string>();
            foreach(string action in ActionNames) result[action] = getUrl(action);
            return result;
        }
    }
    public class DashboardUrls : UrlContainer {
        public DashboardUrls(Func<string, string> getUrl) : base(getUrl) { }
        protected override string[] ActionNames { get { return new[] { "DashboardAction", "DashboardsAction" }; } }
    }
    public class DataServiceUrls : UrlContainer {
        public DataServiceUrls(Func<string, string> getUrl) : base(getUrl) { }
        protected override string[] ActionNames { get { return new[] { "DashboardItemGetAction", "ExportAction" }; } }
    }
    public class DataSourcesUrls : UrlContainer {
        public DataSourcesUrls(Func<string, string> getUrl) : base(getUrl) { }
        protected override string[] ActionNames { get { return new[] { "DataSourcesAction" }; } }
    }
    public class DataSourceWizardUrls : UrlContainer {
        public DataSourceWizardUrls(Func<string, string> getUrl) : base(getUrl) { }
        protected override string[] ActionNames { get { return new[] { "ConnectionStringsAction" }; } }
    }
    /// <summary>Writes a URL container as its action-to-URL JSON object.</summary>
    public class UrlContainerAdapter : IJSONCustomObject {
        readonly List<KeyValuePair<string, string>> urls;
        public UrlContainerAdapter(UrlContainer container) { urls = container.GetUrls().ToList(); }
        int IJSONCustomObject.PropertiesCount { get { return urls.Count; } }
        string IJSONCustomObject.GetPropertyName(int index) { return urls[index].Key; }
        object IJSONCustomObject.GetPropertyValue(int index) { return urls[index].Value; }
    }

    /// <summary>Script and css that the client UI needs.</summary>
    public class WebFormsResourcesRegistrator {
        public string GetHtmlResources() { return "<div class=\"dx-dashboard-resources\" style=\"display:none\"></div>"; }
        public void RegisterScripts(Page page) {
            ResourceManager.RegisterScriptResource(page, typeof(WebFormsResourcesRegistrator), "DevExpress.DashboardWeb.Scripts.Widgets.js");
        }
        public void RegisterWidgetsTheme(Page page, string colorScheme) {
            ResourceManager.RegisterScriptResource(page, typeof(WebFormsResourcesRegistrator), "DevExpress.DashboardWeb.Themes." + colorScheme + ".js");
        }
        public void RegisterCss(Page page, string colorScheme) {
            ResourceManager.RegisterScriptResource(page, typeof(WebFormsResourcesRegistrator), "DevExpress.DashboardWeb.Css.dx-dashboard." + colorScheme + ".css");
        }
    }

    public class WebFormsJsonSerializer {
        public Hashtable JsonToHashtable(string json) {
            Dictionary<string, object> values = new JavaScriptSerializer().Deserialize<Dictionary<string, object>>(json);
            return values != null ? new Hashtable(values) : new Hashtable();
        }
    }

    /// <summary>Carries out the client's actions against a configurator: list, load, save and add dashboards.</summary>
    public class ActionExecutor {
        readonly DevExpress.DashboardWeb.IDashboardServiceProvider service;
        public ActionExecutor(DevExpress.DashboardWeb.IDashboardServiceProvider service) { this.service = service; }

        public string Execute(string action, string method, NameValueCollection query, Func<string> getData) {
            DevExpress.DashboardWeb.IDashboardStorage storage = service.DashboardStorage;
            if(storage == null) throw new InvalidOperationException("No dashboard storage is set.");
            switch(action) {
                case "DashboardsAction":
                    return HtmlConvertor.ToJSON(storage.GetAvailableDashboardsInfo().Select(i => new { id = i.ID, name = i.Name }).ToList());
                case "DashboardAction":
                    if(method == "POST") {
                        storage.SaveDashboard(query["id"], XDocument.Parse(getData()));
                        return "{}";
                    }
                    XDocument xml = storage.LoadDashboard(query["id"]);
                    return xml == null ? "null" : HtmlConvertor.ToJSON(xml.ToString(SaveOptions.DisableFormatting));
                case "DashboardAddAction":
                    DevExpress.DashboardWeb.IEditableDashboardStorage editable = storage as DevExpress.DashboardWeb.IEditableDashboardStorage;
                    if(editable == null) throw new InvalidOperationException("The storage cannot add dashboards.");
                    return HtmlConvertor.ToJSON(editable.AddDashboard(XDocument.Parse(getData()), query["name"]));
                default:
                    throw new NotSupportedException("The '" + action + "' action needs the dashboard data engine, which this build does not have.");
            }
        }

        /// <summary>Export needs a document engine that this build does not have.</summary>
        public void PerformExport(string eventArgument) {
            throw new NotSupportedException("Dashboard export is not available in this build.");
        }
    }

    /// <summary>Answers the dashboard handler's requests through an action executor.</summary>
    public class RequestManager {
        readonly ActionExecutor executor;
        public RequestManager(ActionExecutor executor) { this.executor = executor; }
        public void ProcessRequest(HttpContext context) {
            HttpRequest request = context.Request;
            string body;
            using(StreamReader reader = new StreamReader(request.InputStream)) body = reader.ReadToEnd();
            string result = executor.Execute(request.QueryString["action"], request.HttpMethod, request.QueryString, () => body);
            context.Response.ContentType = "application/json";
            context.Response.Write(result);
        }
    }
}

namespace DevExpress.DashboardWeb {
    public enum WorkingMode { Designer, Viewer, ViewerOnly }
    public enum MobileLayoutMode { Auto, Always, Never }
    public enum LimitVisibleDataMode { None, Designer, DesignerAndViewer }
    public enum MapExportSizeMode { None, Zoom, Stretch }
    public enum TreemapExportSizeMode { None, Zoom, Stretch }
    public enum RangeFilterExportSizeMode { None, Stretch, Zoom }
    public enum ClientTrustLevel { Restricted, Full }

    public class DashboardInfo {
        public string ID { get; set; }
        public string Name { get; set; }
        internal static string TitleOf(XDocument dashboard, string fallback) {
            XElement title = dashboard == null || dashboard.Root == null ? null : dashboard.Root.Element("Title");
            XAttribute text = title == null ? null : title.Attribute("Text");
            return text != null ? text.Value : fallback;
        }
    }

    public interface IDashboardStorage {
        IEnumerable<DashboardInfo> GetAvailableDashboardsInfo();
        XDocument LoadDashboard(string dashboardID);
        void SaveDashboard(string dashboardID, XDocument dashboard);
    }
    public interface IEditableDashboardStorage : IDashboardStorage {
        string AddDashboard(XDocument dashboard, string dashboardName);
    }
    public interface IDataSourceStorage { }
    public interface IDashboardStateService {
        DashboardState GetState(string dashboardId, XDocument dashboard);
    }
    public interface IDashboardServiceProvider {
        IDashboardStorage DashboardStorage { get; }
    }

    /// <summary>Keeps dashboards as XML files "id.xml" of a folder.</summary>
    public class DashboardFileStorage : IEditableDashboardStorage {
        readonly string folder;
        public DashboardFileStorage(string folder) { this.folder = UrlUtils.ResolvePhysicalPath(folder); }
        string PathOf(string id) { return Path.Combine(folder, id + ".xml"); }
        public IEnumerable<DashboardInfo> GetAvailableDashboardsInfo() {
            if(!Directory.Exists(folder)) return new DashboardInfo[0];
            return Directory.GetFiles(folder, "*.xml").OrderBy(f => f).Select(f => {
                string id = Path.GetFileNameWithoutExtension(f);
                return new DashboardInfo { ID = id, Name = DashboardInfo.TitleOf(XDocument.Load(f), id) };
            }).ToList();
        }
        public XDocument LoadDashboard(string dashboardID) { return XDocument.Load(PathOf(dashboardID)); }
        public void SaveDashboard(string dashboardID, XDocument dashboard) {
            if(!File.Exists(PathOf(dashboardID))) throw new ArgumentException("No dashboard " + dashboardID);
            dashboard.Save(PathOf(dashboardID));
        }
        public string AddDashboard(XDocument dashboard, string dashboardName) {
            Directory.CreateDirectory(folder);
            string id = "dashboard1";
            for(int i = 2; File.Exists(PathOf(id)); i++) id = "dashboard" + i;
            dashboard.Save(PathOf(id));
            return id;
        }
    }

    /// <summary>Dashboards given as types; each is created and asked for its XML through a public SaveToXDocument() or ToString().</summary>
    public class DashboardTypeStorage : IDashboardStorage {
        readonly Dictionary<string, Type> types = new Dictionary<string, Type>();
        public void RegisterDashboard(Type dashboardType) { types[dashboardType.Name] = dashboardType; }
        public IEnumerable<DashboardInfo> GetAvailableDashboardsInfo() {
            return types.Keys.Select(k => new DashboardInfo { ID = k, Name = k }).ToList();
        }
        public XDocument LoadDashboard(string dashboardID) {
            Type type;
            if(!types.TryGetValue(dashboardID, out type)) return null;
            object dashboard = Activator.CreateInstance(type);
            var save = type.GetMethod("SaveToXDocument", Type.EmptyTypes);
            return save != null ? (XDocument)save.Invoke(dashboard, null) : XDocument.Parse(dashboard.ToString());
        }
        public void SaveDashboard(string dashboardID, XDocument dashboard) {
            throw new NotSupportedException("Dashboards given as types cannot be saved.");
        }
    }

    /// <summary>Data sources kept in memory by id.</summary>
    public class DataSourceInMemoryStorage : IDataSourceStorage {
        readonly Dictionary<string, string> dataSources = new Dictionary<string, string>();
        public void RegisterDataSource(string id, string xml) { dataSources[id] = xml; }
        public IEnumerable<string> GetDataSourcesID() { return dataSources.Keys; }
    }

    public class DashboardExportOptions {
        public DashboardPdfExportOptions PdfExportOptions { get; set; }
        public DashboardImageExportOptions ImageExportOptions { get; set; }
        public DashboardExcelExportOptions ExcelExportOptions { get; set; }
        /// <summary>Gives each option set that is not set yet its default object.</summary>
        public void InitializeExportOptions() {
            if(PdfExportOptions == null) PdfExportOptions = new DashboardPdfExportOptions();
            if(ImageExportOptions == null) ImageExportOptions = new DashboardImageExportOptions();
            if(ExcelExportOptions == null) ExcelExportOptions = new DashboardExcelExportOptions();
        }
    }

    // events of the storage
    public class DashboardLoadingWebEventArgs : EventArgs {
        public DashboardLoadingWebEventArgs(string dashboardId, XDocument dashboardXml) { DashboardId = dashboardId; DashboardXml = dashboardXml; }
        public string DashboardId { get; private set; }
        public XDocument DashboardXml { get; set; }
    }
    public delegate void DashboardLoadingWebEventHandler(object sender, DashboardLoadingWebEventArgs e);
    public class DashboardSavingWebEventArgs : EventArgs {
        public DashboardSavingWebEventArgs(string dashboardId, XDocument dashboardXml) { DashboardId = dashboardId; DashboardXml = dashboardXml; }
        public string DashboardId { get; private set; }
        public XDocument DashboardXml { get; private set; }
        public bool Handled { get; set; }
    }
    public delegate void DashboardSavingWebEventHandler(object sender, DashboardSavingWebEventArgs e);
    public class DashboardAddingWebEventArgs : EventArgs {
        public DashboardAddingWebEventArgs(XDocument dashboardXml, string dashboardName) { DashboardXml = dashboardXml; DashboardName = dashboardName; }
        public XDocument DashboardXml { get; set; }
        public string DashboardName { get; private set; }
        public string DashboardId { get; set; }
        public bool Handled { get; set; }
    }
    public delegate void DashboardAddingWebEventHandler(object sender, DashboardAddingWebEventArgs e);
    public class RequestDashboardIDsWebEventArgs : EventArgs {
        public RequestDashboardIDsWebEventArgs(List<DashboardInfo> dashboardIDs) { DashboardIDs = dashboardIDs; }
        public List<DashboardInfo> DashboardIDs { get; set; }
    }
    public delegate void RequestDashboardIDsWebEventHandler(object sender, RequestDashboardIDsWebEventArgs e);
    public class SetInitialDashboardStateEventArgs : EventArgs {
        public SetInitialDashboardStateEventArgs(string dashboardId, XDocument dashboard) { DashboardId = dashboardId; Dashboard = dashboard; }
        public string DashboardId { get; private set; }
        public XDocument Dashboard { get; private set; }
        public DashboardState InitialState { get; set; }
    }
    public delegate void SetInitialDashboardStateEventHandler(object sender, SetInitialDashboardStateEventArgs e);
    public class VerifyClientTrustLevelEventArgs : EventArgs {
        public ClientTrustLevel ClientTrustLevel { get; set; }
    }
    public delegate void VerifyClientTrustLevelEventHandler(object sender, VerifyClientTrustLevelEventArgs e);

    // events of the data engine: raised by the engine, which this build does not have
    public class ValidateDashboardCustomSqlQueryWebEventArgs : EventArgs { }
    public delegate void ValidateDashboardCustomSqlQueryWebEventHandler(object sender, ValidateDashboardCustomSqlQueryWebEventArgs e);
    public class DataLoadingWebEventArgs : EventArgs { }
    public delegate void DataLoadingWebEventHandler(object sender, DataLoadingWebEventArgs e);
    public class ConnectionErrorWebEventArgs : EventArgs { }
    public delegate void ConnectionErrorWebEventHandler(object sender, ConnectionErrorWebEventArgs e);
    public class ConfigureDataConnectionWebEventArgs : EventArgs { }
    public delegate void ConfigureDataConnectionWebEventHandler(object sender, ConfigureDataConnectionWebEventArgs e);
    public class CustomExportWebEventArgs : EventArgs { }
    public delegate void CustomExportWebEventHandler(object sender, CustomExportWebEventArgs e);
    public class CustomizeExportDocumentWebEventArgs : EventArgs { }
    public delegate void CustomizeExportDocumentWebEventHandler(object sender, CustomizeExportDocumentWebEventArgs e);
    public class BeforeExportDocumentWebEventArgs : EventArgs { }
    public delegate void BeforeExportDocumentWebEventHandler(object sender, BeforeExportDocumentWebEventArgs e);
    public class CustomPaletteWebEventArgs : EventArgs { }
    public delegate void CustomPaletteWebEventHandler(object sender, CustomPaletteWebEventArgs e);
    public class CustomParametersWebEventArgs : EventArgs { }
    public delegate void CustomParametersWebEventHandler(object sender, CustomParametersWebEventArgs e);
    public class CustomAssemblyLoadingWebEventArgs : EventArgs { }
    public delegate void CustomAssemblyLoadingWebEventHandler(object sender, CustomAssemblyLoadingWebEventArgs e);
    public class ConfigureDataReloadingTimeoutWebEventArgs : EventArgs { }
    public delegate void ConfigureDataReloadingTimeoutWebEventHandler(object sender, ConfigureDataReloadingTimeoutWebEventArgs e);
    public class ConfigureItemDataCalculationWebEventArgs : EventArgs { }
    public delegate void ConfigureItemDataCalculationWebEventHandler(object sender, ConfigureItemDataCalculationWebEventArgs e);
    public class CustomFilterExpressionWebEventArgs : EventArgs { }
    public delegate void CustomFilterExpressionWebEventHandler(object sender, CustomFilterExpressionWebEventArgs e);
    public class ExcelDataSourceBeforeFillWebEventArgs : EventArgs { }
    public delegate void ExcelDataSourceBeforeFillWebEventHandler(object sender, ExcelDataSourceBeforeFillWebEventArgs e);

    /// <summary>Holds a web dashboard's storage, services and event sources; the static Default serves the shared handler.</summary>
    public class DashboardConfigurator : IDashboardServiceProvider {
        static readonly DashboardConfigurator defaultConfigurator = new DashboardConfigurator(null);
        public static DashboardConfigurator Default { get { return defaultConfigurator; } }

        public DashboardConfigurator(IDataSessionConsumer dataSessionConsumer) { DataSessionConsumer = dataSessionConsumer; }

        public IDataSessionConsumer DataSessionConsumer { get; private set; }
        public IDashboardStorage DashboardStorage { get; private set; }
        public IDataSourceStorage DataSourceStorage { get; private set; }
        public IDashboardStateService DashboardStateService { get; private set; }
        public IObjectDataSourceCustomFillService ObjectDataSourceCustomFillService { get; private set; }
        public DevExpress.DataAccess.Web.IDataSourceWizardConnectionStringsProvider ConnectionStringsProvider { get; private set; }
        public object DBSchemaProvider { get; private set; }
        public bool AllowExecutingCustomSql { get; set; }

        public void SetDashboardStorage(IDashboardStorage storage) { DashboardStorage = storage; }
        public void SetDataSourceStorage(IDataSourceStorage storage) { DataSourceStorage = storage; }
        public void SetDashboardStateService(IDashboardStateService service) { DashboardStateService = service; }
        public void SetObjectDataSourceCustomFillService(IObjectDataSourceCustomFillService service) { ObjectDataSourceCustomFillService = service; }
        public void SetConnectionStringsProvider(DevExpress.DataAccess.Web.IDataSourceWizardConnectionStringsProvider provider) { ConnectionStringsProvider = provider; }
        public void SetDBSchemaProvider(DevExpress.DataAccess.Sql.IDBSchemaProvider provider) { DBSchemaProvider = provider; }
        public void SetDBSchemaProvider(DevExpress.DataAccess.Sql.IDBSchemaProviderEx provider) { DBSchemaProvider = provider; }

        /// <summary>Asks the state service for the state a dashboard opens in.</summary>
        public DashboardState GetInitialState(string dashboardId) {
            XDocument xml = DashboardStorage != null ? DashboardStorage.LoadDashboard(dashboardId) : null;
            return DashboardStateService != null ? DashboardStateService.GetState(dashboardId, xml) : null;
        }

        /// <summary>Asks the subscribers how far the client may be trusted.</summary>
        public ClientTrustLevel GetClientTrustLevel() {
            VerifyClientTrustLevelEventArgs args = new VerifyClientTrustLevelEventArgs { ClientTrustLevel = ClientTrustLevel.Full };
            if(VerifyClientTrustLevel != null) VerifyClientTrustLevel(this, args);
            return args.ClientTrustLevel;
        }

        /// <summary>
        /// Of these events, only VerifyClientTrustLevel is ever raised in this stub, and only
        /// through GetClientTrustLevel. The library's DashboardConfigurator raises the others while
        /// it connects to data sources, loads data and exports, so handlers attached here never
        /// run.
        /// </summary>
        public event ConfigureDataConnectionWebEventHandler ConfigureDataConnection;
        public event ConnectionErrorWebEventHandler ConnectionError;
        public event DataLoadingWebEventHandler DataLoading;
        public event ValidateDashboardCustomSqlQueryWebEventHandler ValidateCustomSqlQuery;
        public event CustomParametersWebEventHandler CustomParameters;
        public event CustomAssemblyLoadingWebEventHandler CustomAssemblyLoading;
        public event CustomExportWebEventHandler CustomExport;
        public event CustomizeExportDocumentWebEventHandler CustomizeExportDocument;
        public event BeforeExportDocumentWebEventHandler BeforeExportDocument;
        public event CustomPaletteWebEventHandler CustomPalette;
        public event ConfigureDataReloadingTimeoutWebEventHandler ConfigureDataReloadingTimeout;
        public event ConfigureItemDataCalculationWebEventHandler ConfigureItemDataCalculation;
        public event CustomFilterExpressionWebEventHandler CustomFilterExpression;
        public event VerifyClientTrustLevelEventHandler VerifyClientTrustLevel;
        public event ExcelDataSourceBeforeFillWebEventHandler ExcelDataSourceBeforeFill;
    }
}
