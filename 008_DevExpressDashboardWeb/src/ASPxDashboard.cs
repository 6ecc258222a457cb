/*
 * Hosts a server-rendered web dashboard control: it emits a client-side dashboard widget and
 * answers that widget's requests, either itself or through a shared configurator. Settings live in
 * the inherited property bag. They reach the browser as a list of named getters that is built on
 * first use and exposed through IJSONCustomObject as the initOptions client property. Without
 * UseDashboardConfigurator, OnLoad installs at most one dashboard source, wires a per-control
 * DashboardConfigurator whose events are re-raised as this control's events, and builds an
 * ActionExecutor that serves callbacks and export postbacks. With UseDashboardConfigurator set,
 * OnLoad instead subscribes a process-wide handler backed by DashboardConfigurator.Default, and
 * the callback and postback paths throw.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Text;
using System.Web.UI;
using System.Xml.Linq;
using DevExpress.DashboardWeb.Native;
using DevExpress.Web;

namespace DevExpress.DashboardWeb {
    /// <summary>
    /// The control implements IDataSessionConsumer so its configurator can key data sessions by
    /// GetUniqueID. IEventStorageProvider's Raise methods invoke this control's storage events, and
    /// the storage wrapper receives the control as its first argument. IDashboardStateService makes
    /// a dashboard's initial state come from SetInitialDashboardState handlers.
    /// </summary>
    [Designer("DevExpress.DashboardWeb.Design.ASPxDashboardControlDesigner, DevExpress.Dashboard.v18.1.Web.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
    [DevExpress.Utils.ToolboxTabName("DX.18.1: Data & Analytics")]
    [Description("A Web Dashboard control, which allows you to create new dashboards from scratch and display them to end-users.")]
    [DXWebToolboxItem(true)]
    [System.Drawing.ToolboxBitmap(typeof(ASPxDashboard), "Bitmaps256.ASPxDashboardDesigner.bmp")]
    [LicenseProvider(typeof(DevExpress.DashboardCommon.Native.DXDashboardLicenseProvider))]
    [DevExpress.Utils.Design.DXDocumentationProvider("Getting Started", "#Dashboard/CustomDocument115782")]
    public class ASPxDashboard : ASPxWebClientUIControl, DevExpress.Web.Internal.IJSONCustomObject, DevExpress.DashboardCommon.Native.DashboardRestfulService.IDataSessionConsumer, IEventStorageProvider, IDashboardStateService {
        /// <summary>
        /// Handler file name. CustomHandlerUri accepts a backend Uri only when it ends with this
        /// name, compared without regard to case, and the property returns it as the default
        /// handler path.
        /// </summary>
        internal const string DefaultHandlerUri = "DXDD.axd";
        /// <summary>
        /// Keys into the inherited property bag. Each getter and setter below pairs one key with
        /// its default, so the stored name is the key string, not the public property name. For
        /// example, WorkingMode is stored under the IsDesignMode key.
        /// </summary>
        private const string PropertyInitialDashboardId = "DashboardId";
        private const string PropertyWorkingMode = "IsDesignMode";
        private const string PropertyInitialDashboardState = "DashboardState";
        private const string PropertyIncludeDashboardIdToUrl = "IncludeDashboardIdToUrl";
        private const string PropertyIncludeDashboardStateToUrl = "IncludeDashboardStateToUrl";
        private const string PropertyAllowCreateNewDashboard = "AllowCreateNewDashboard";
        private const string PropertyAllowOpenDashboard = "AllowOpenDashboard";
        private const string PropertyEnableCustomSql = "EnableCustomSql";
        private const string PropertyAllowExecutingCustomSql = "AllowExecutingCustomSql";
        private const string PropertyShowConfirmationOnBrowserClosing = "ShowConfirmDialogOnClose";
        private const string PropertyLimitVisibleDataMode = "LimitVisibleDataMode";
        private const string PropertyUseCardLegacyLayout = "UseCardLegacyLayout";
        private const string PropertyResizeByTimer = "UseResizeByTimer";
        private const string PropertyLoadDefaultDashboard = "LoadDefaultDashboard";
        private const string PropertyMobileLayoutEnabled = "MobileLayoutEnabled";
        private const string PropertyAllowMaximizeItems = "AllowMaximizeItems";
        /// <summary>
        /// Protected so a derived control can reach the same bag entry that the virtual
        /// UseDashboardConfigurator property uses.
        /// </summary>
        protected const string PropertyUseDashboardConfigurator = "UseDashboardConfigurator";
        /// <summary>
        /// Each default is used twice: in the DefaultValue attribute and in the matching Get or Set
        /// property call. That keeps the designer's default and the runtime fallback the same
        /// value.
        /// </summary>
        private const bool DefaultUseDashboardConfigurator = false;
        internal const bool DefaultUseCardLegacyLayout = false;
        internal const bool DefaultResizeByTimer = true;
        internal const WorkingMode DefaultWorkingMode = WorkingMode.Designer;
        internal const bool DefaultIncludeDashboardIdToUrl = false;
        internal const bool DefaultIncludeDashboardStateToUrl = false;
        internal const bool DefaultAllowCreateNewDashboard = true;
        internal const bool DefaultAllowOpenDashboard = true;
        internal const bool DefaultEnableCustomSql = false;
        internal const bool DefaultAllowExecutingCustomSql = false;
        internal const bool DefaultShowConfirmationOnBrowserClosing = true;
        internal const string DefaultInitialDashboardId = "";
        internal const string DefaultDashboardXmlPath = "";
        internal const string DefaultDashboardStorageFolder = "";
        internal const bool DefaultLoadDefaultDashboard = true;
        internal const bool DefaultAllowMaximizeItems = true;
        internal const MobileLayoutMode DefaultMobileLayoutEnabled = MobileLayoutMode.Auto;
        internal const LimitVisibleDataMode DefaultLimitVisibleDataMode = LimitVisibleDataMode.Designer;

        /// <summary>
        /// Guards isHandlerModuleSubscribed in StaticInitialize. Being static, this one lock covers
        /// every instance in the application domain.
        /// </summary>
        private static object lockObject = new object();
        /// <summary>
        /// Set once the shared handler is subscribed and never reset, so that subscription happens
        /// at most once per application domain.
        /// </summary>
        private static bool isHandlerModuleSubscribed = false;
        /// <summary>
        /// Static backing for IsHttpHandlerSectionVerified. A result recorded through one instance
        /// is seen by every later instance.
        /// </summary>
        private static bool isHttpHandlerSectionVerified = false;

        /// <summary>
        /// Filled on the first read of JSonPropertyInfo and reused for the rest of this instance's
        /// life.
        /// </summary>
        private List<JSONPropertyInfo> jsonPropertyInfo;
        /// <summary>
        /// The per-control configurator, created in the constructor. It serves requests only when
        /// ActualDashboardConfigurator selects it, that is, in WebForms rendering without
        /// UseDashboardConfigurator.
        /// </summary>
        private readonly DashboardConfigurator dashboardConfigurator;
        private string dashboardXmlPath;
        private string dashboardStorageFolder;
        /// <summary>
        /// Set by OpenDashboard and read once, by InitializeControlMode during OnLoad.
        /// </summary>
        private XDocument dashboardDocument;
        private Type dashboardType;
        /// <summary>
        /// Created at the end of InitializeControlMode, so it stays null in configurator mode.
        /// ValidateControlMode throws there before this field could be used.
        /// </summary>
        private ActionExecutor actionExecutor;
        /// <summary>
        /// Result of the last RaiseCallbackEvent, handed back by GetCallbackResult.
        /// </summary>
        private string response;

        /// <summary>
        /// Identity keys into the inherited Events list. Lookup is by object reference, so each
        /// event's add, remove and raise code must use the same static object.
        /// </summary>
        private static readonly object dashboardLoading = new object();
        private static readonly object dashboardSaving = new object();
        private static readonly object requestDashboardIDs = new object();
        private static readonly object dashboardAdding = new object();
        private static readonly object setInitialDashboardState = new object();
        private static readonly object validateDashboardCustomSqlQuery = new object();
        private static readonly object dataLoading = new object();
        private static readonly object connectionError = new object();
        private static readonly object configureDataConnection = new object();
        private static readonly object customExport = new object();
        private static readonly object customizeExportDocument = new object();
        private static readonly object beforeExportDocument = new object();
        private static readonly object customPalette = new object();
        private static readonly object customParameters = new object();
        private static readonly object customAssemblyLoading = new object();
        private static readonly object configureDataReloadingTimeout = new object();
        private static readonly object configureItemDataCalculation = new object();
        private static readonly object customFilterExpression = new object();
        private static readonly object excelDataSourceBeforeFill = new object();

        /// <summary>
        /// Applied in the constructor: the full width of the container and a fixed height of 850
        /// pixels.
        /// </summary>
        internal static readonly System.Web.UI.WebControls.Unit DefaultWidth = System.Web.UI.WebControls.Unit.Percentage(100d);
        internal static readonly System.Web.UI.WebControls.Unit DefaultHeight = System.Web.UI.WebControls.Unit.Pixel(850);

        /// <summary>
        /// Subscribes a RequestManager, built over an ActionExecutor for
        /// DashboardConfigurator.Default, to the HTTP handler module. The check and the flag both
        /// sit inside the lock, so two pages loading at the same time cannot subscribe twice. Every
        /// later call, from any instance, only takes the lock and returns.
        /// </summary>
        public static void StaticInitialize() {
            lock (lockObject) {
                if (!isHandlerModuleSubscribed) {
                    RequestManager requestManager = new RequestManager(new ActionExecutor(DashboardConfigurator.Default));
                    ASPxHttpHandlerModule.Subscribe((IHttpHandlerSubscriber)new DashboardControlHandlerSubscriber(requestManager));
                    isHandlerModuleSubscribed = true;
                }
            }
        }

        /// <summary>
        /// Returns the localization dictionary sent to the client under the localization key. The
        /// JSON entry stores this call rather than its result, so the dictionary is fetched again
        /// each time the options are serialized.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public static Dictionary<string, string> GetClientLocalizedStrings() {
            return DevExpress.DashboardWeb.Designer.Native.LocalizationInitializer.GetLocalization();
        }

        /// <summary>
        /// Runs once, before the first instance or static member is used. It does the base static
        /// setup, subscribes the font provider, and initializes the persistence cache. The font
        /// subscriber gets a lambda, so UseDevExtremeFontHandler is read when the subscriber calls
        /// it, not here.
        /// </summary>
        static ASPxDashboard() {
            ASPxWebClientUIControl.StaticInitialize();
            ASPxHttpHandlerModule.Subscribe(new DevExpress.Web.Resources.DevExtremeFontProviderSubscriber(() => ASPxWebClientUIControl.UseDevExtremeFontHandler), true);
            DevExpress.DashboardCommon.Native.ExtractCacheOptionsInitializer.InitializePersistenceCache();
        }

        /// <summary>
        /// The control's root element is rendered as a div.
        /// </summary>
        protected override HtmlTextWriterTag TagKey {
            get { return HtmlTextWriterTag.Div; }
        }

        protected override string DefaultHandlerPath {
            get { return DefaultHandlerUri; }
        }

        /// <summary>
        /// Routes the inherited verified flag to a static field rather than to per-instance state.
        /// </summary>
        protected override bool IsHttpHandlerSectionVerified {
            get { return isHttpHandlerSectionVerified; }
            set { isHttpHandlerSectionVerified = value; }
        }

        protected override string DisableHttpValidationPropertyDescription {
            get { return "DevExpress.DashboardWeb.ASPxDashboard.DisableHttpHandlerValidation"; }
        }

        /// <summary>
        /// Handler validation runs only in WebForms rendering with UseDashboardConfigurator set,
        /// which is the mode in which StaticInitialize subscribes the shared handler. The base
        /// check must also agree.
        /// </summary>
        protected override bool ShouldValidateHttpHandlerSection() {
            return UseDashboardConfigurator && !IsMvcRender() && base.ShouldValidateHttpHandlerSection();
        }

        /// <summary>
        /// Reads and writes the storage on the per-control configurator. The getter returns the
        /// wrapper's inner storage rather than the wrapper. The setter wraps every storage in an
        /// EventDashboardStorageWrapper and casts it to IEditableDashboardStorage, except
        /// DashboardTypeStorage. That one is installed unwrapped, so the getter returns it as is
        /// and the ViewerOnly check in InitializeControlMode can recognize it.
        /// </summary>
        internal IDashboardStorage DashboardStorageWrapper {
            get {
                IDashboardStorage storage = dashboardConfigurator.DashboardStorage;
                EventDashboardStorageWrapper wrapper = storage as EventDashboardStorageWrapper;
                if (wrapper != null) {
                    return wrapper.InnerStorage;
                }
                return storage;
            }
            set {
                if (value is DashboardTypeStorage) {
                    dashboardConfigurator.SetDashboardStorage(value);
                    return;
                }
                dashboardConfigurator.SetDashboardStorage((IEditableDashboardStorage)new EventDashboardStorageWrapper(this, value));
            }
        }

        /// <summary>
        /// A container for services attached to this control. InitializeControlMode asks it for an
        /// IObjectDataSourceCustomFillService; ServiceContainer.GetService returns null when none
        /// was added.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public System.ComponentModel.Design.IServiceContainer ServiceContainer {
            get { return serviceContainer; }
        }

        /// <summary>
        /// Chooses which configurator serves this control. The per-control one is used only in
        /// WebForms rendering without UseDashboardConfigurator; MVC rendering or that flag selects
        /// the shared Default instance.
        /// </summary>
        internal DashboardConfigurator ActualDashboardConfigurator {
            get {
                if (!UseDashboardConfigurator && !IsMvcRender()) {
                    return dashboardConfigurator;
                }
                return DashboardConfigurator.Default;
            }
        }

        /// <summary>
        /// Virtual so a derived control can supply a different service provider. By default it is
        /// the configurator chosen by ActualDashboardConfigurator.
        /// </summary>
        protected virtual IDashboardServiceProvider ActualDashboardService {
            get { return ActualDashboardConfigurator; }
        }

        protected ActionExecutor ActionExecutor {
            get { return actionExecutor; }
        }

        /// <summary>
        /// Returns the trimmed BackendOptions.Uri only when that Uri ends with DXDD.axd and
        /// rendering is not MVC; otherwise it returns an empty string. For example, " ~/DXDD.axd "
        /// yields "~/DXDD.axd", while "api/dashboard" yields an empty string, as does any Uri under
        /// MVC rendering. A null Uri is treated as empty and also yields an empty string.
        /// </summary>
        protected internal string CustomHandlerUri {
            get {
                string uri = (BackendOptions.Uri ?? string.Empty).Trim();
                if (IsMvcRender() || !uri.EndsWith(DefaultHandlerUri, StringComparison.OrdinalIgnoreCase)) {
                    return string.Empty;
                }
                return uri;
            }
        }

        /// <summary>
        /// Builds, once, the ordered list of name and getter pairs that the IJSONCustomObject
        /// members read by index. Each getter is a lambda, so property values are read at
        /// serialization time. Which entries exist is fixed on the first read, though: endpoint or
        /// endpointCollection, ajaxRemoteService and isCallbackMode. Changing BackendOptions or
        /// UseDashboardConfigurator afterwards adds or removes none of them.
        /// </summary>
        private List<JSONPropertyInfo> JSonPropertyInfo {
            get {
                if (jsonPropertyInfo == null) {
                    jsonPropertyInfo = new List<JSONPropertyInfo>();
                    jsonPropertyInfo.Add(new JSONPropertyInfo("workingMode", () => WorkingMode));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("initialDashboardId", () => InitialDashboardId));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("initialDashboardState", () => InitialDashboardState));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("loadDefaultDashboard", () => LoadDefaultDashboard));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("encodeHtml", () => EncodeHtml));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("limitVisibleDataMode", () => LimitVisibleDataMode));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("useCardLegacyLayout", () => UseCardLegacyLayout));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("showConfirmationOnBrowserClosing", () => ShowConfirmationOnBrowserClosing));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("resizeByTimer", () => ResizeByTimer));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("allowCreateNewDashboard", () => AllowCreateNewDashboard));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("allowOpenDashboard", () => AllowOpenDashboard));
                    jsonPropertyInfo.Add(new JSONPropertyInfo("allowMaximizeItems", () => AllowMaximizeItems));
                    // Groups settings under the name of the client extension that uses them. The
                    // export group carries the three export option objects themselves, not copies
                    // of their values.
                    jsonPropertyInfo.Add(new JSONPropertyInfo("extensions", () => new Dictionary<string, object>() {
                        { "url-state", new { includeDashboardIdToUrl = IncludeDashboardIdToUrl, includeDashboardStateToUrl = IncludeDashboardStateToUrl } },
                        { "dashboard-export", new { allowExportDashboard = AllowExportDashboard, allowExportDashboardItems = AllowExportDashboardItems, pdfExportOptions = PdfExportOptions, imageExportOptions = ImageExportOptions, excelExportOptions = ExcelExportOptions } },
                        { "data-source-wizard", new { enableCustomSql = EnableCustomSql } },
                        { "mobile-layout", new { mobileLayoutEnabled = MobileLayoutEnabled } }
                    }));
                    // A non-empty Uri that CustomHandlerUri rejects becomes a single endpoint,
                    // with only its trailing whitespace trimmed. An empty Uri, or one ending in
                    // DXDD.axd under WebForms, gets the endpoint collection instead, whose URLs
                    // GetUrl builds from CustomHandlerUri. CustomHandlerUri is always empty under
                    // MVC, so there any non-empty Uri takes the single-endpoint branch.
                    if (!string.IsNullOrEmpty(BackendOptions.Uri) && string.IsNullOrEmpty(CustomHandlerUri)) {
                        jsonPropertyInfo.Add(new JSONPropertyInfo("endpoint", () => BackendOptions.Uri.TrimEnd()));
                    } else {
                        jsonPropertyInfo.Add(new JSONPropertyInfo("endpointCollection", () => new {
                            dashboardUrls = new UrlContainerAdapter(new DashboardUrls(GetUrl)),
                            dataServiceUrls = new UrlContainerAdapter(new DataServiceUrls(GetUrl)),
                            dataSourcesUrls = new UrlContainerAdapter(new DataSourcesUrls(GetUrl)),
                            dataSourceWizardUrls = new UrlContainerAdapter(new DataSourceWizardUrls(GetUrl))
                        }));
                    }
                    // Headers are sent only if at least one was configured when the list was first
                    // built.
                    if (BackendOptions.RequestHttpHeaders.Count > 0) {
                        jsonPropertyInfo.Add(new JSONPropertyInfo("ajaxRemoteService", () => new { headers = BackendOptions.RequestHttpHeaders }));
                    }
                    jsonPropertyInfo.Add(new JSONPropertyInfo("localization", () => GetClientLocalizedStrings()));
                    // Added only for the per-control configurator in WebForms with no backend Uri.
                    // The value is always true, so the presence of the key is what carries the
                    // information to the client.
                    if (!UseDashboardConfigurator && !IsMvcRender() && string.IsNullOrEmpty(BackendOptions.Uri)) {
                        jsonPropertyInfo.Add(new JSONPropertyInfo("isCallbackMode", () => true));
                    }
                }
                return jsonPropertyInfo;
            }
        }

        /// <summary>
        /// Created with the control. The constructor also hands the three format-specific objects
        /// to the obsolete exportOptions.
        /// </summary>
        private DashboardExportOptions exportOptions = new DashboardExportOptions();
        private DevExpress.DashboardCommon.DashboardPdfExportOptions pdfExportOptions = new DevExpress.DashboardCommon.DashboardPdfExportOptions();
        private DevExpress.DashboardCommon.DashboardImageExportOptions imageExportOptions = new DevExpress.DashboardCommon.DashboardImageExportOptions();
        private DevExpress.DashboardCommon.DashboardExcelExportOptions excelExportOptions = new DevExpress.DashboardCommon.DashboardExcelExportOptions();
        /// <summary>
        /// Its Uri selects between a single endpoint and the generated endpoint collection. Its
        /// headers add the ajaxRemoteService entry.
        /// </summary>
        private DashboardBackendOptions backendOptions = new DashboardBackendOptions();
        private System.ComponentModel.Design.IServiceContainer serviceContainer = new System.ComponentModel.Design.ServiceContainer();

        /// <summary>
        /// Validates the license before any other setup, then applies defaults through the property
        /// setters. The configurator gets this control as its data session consumer, so
        /// GetDataSessionId supplies the session key. It starts with an
        /// EventDashboardStorageWrapper around null rather than a real storage, and with an
        /// in-memory data source storage. The control answers the configurator's initial-state
        /// requests itself through IDashboardStateService.
        /// </summary>
        public ASPxDashboard() {
            DevExpress.Web.Internal.LicenseUtils.ValidateLicense(typeof(ASPxDashboard));
            Width = DefaultWidth;
            Height = DefaultHeight;
            InitialDashboardId = DefaultInitialDashboardId;
            DashboardXmlPath = DefaultDashboardXmlPath;
            DashboardStorageFolder = DefaultDashboardStorageFolder;
            LoadDefaultDashboard = DefaultLoadDefaultDashboard;
            dashboardConfigurator = new DashboardConfigurator((DevExpress.DashboardCommon.Native.DashboardRestfulService.IDataSessionConsumer)this);
            dashboardConfigurator.SetDashboardStorage((IEditableDashboardStorage)new EventDashboardStorageWrapper(this, null));
            dashboardConfigurator.SetDataSourceStorage(new DataSourceInMemoryStorage());
            dashboardConfigurator.SetDashboardStateService((IDashboardStateService)this);
            // Hands the obsolete ExportOptions the objects returned by PdfExportOptions,
            // ImageExportOptions and ExcelExportOptions, then calls InitializeExportOptions.
            exportOptions.PdfExportOptions = PdfExportOptions;
            exportOptions.ImageExportOptions = ImageExportOptions;
            exportOptions.ExcelExportOptions = ExcelExportOptions;
            exportOptions.InitializeExportOptions();
        }

        /// <summary>
        /// Virtual so a derived control can read dashboard XML another way. The default resolves
        /// the path and then reads the file; the returned text goes to XDocument.Parse, so
        /// malformed XML fails there.
        /// </summary>
        protected virtual string LoadDashboardFromFile(string filePath) {
            return FileHelper.LoadFromFile(FileHelper.GetResolvedXmlPath(filePath));
        }

        /// <summary>
        /// DataBind runs first so binding expressions on properties are applied before they are
        /// read. InitializeUrlState runs next so query-string values override the markup. With
        /// UseDashboardConfigurator set, the control only makes sure the shared handler is
        /// subscribed and skips InitializeControlMode, so its own configurator is never wired.
        /// </summary>
        protected override void OnLoad(EventArgs e) {
            base.OnLoad(e);
            DataBind();
            InitializeUrlState();
            if (UseDashboardConfigurator) {
                StaticInitialize();
                return;
            }
            InitializeControlMode();
        }

        /// <summary>
        /// Copies dashboardId and dashboardState from the query string, but only when the matching
        /// Include flag is on and the value is non-empty. For example, ?dashboardId=sales with
        /// IncludeDashboardIdToUrl set gives InitialDashboardId "sales". An absent or empty value
        /// leaves the markup value in place.
        /// </summary>
        internal void InitializeUrlState() {
            if (IncludeDashboardIdToUrl) {
                string dashboardId = Request.QueryString["dashboardId"];
                if (!string.IsNullOrEmpty(dashboardId)) {
                    InitialDashboardId = dashboardId;
                }
            }
            if (IncludeDashboardStateToUrl) {
                string dashboardState = Request.QueryString["dashboardState"];
                if (!string.IsNullOrEmpty(dashboardState)) {
                    InitialDashboardState = dashboardState;
                }
            }
        }

        /// <summary>
        /// Checks the dashboard sources in a fixed order: a document from OpenDashboard,
        /// DashboardXmlPath, DashboardStorageFolder, then DashboardType. Each branch calls
        /// ValidateDashboardStorage first, which throws if the storage getter already yields a
        /// storage, whether set by SetDashboardStorage or by an earlier branch. The method then
        /// copies settings, attaches the forwarding handlers and creates the ActionExecutor.
        /// </summary>
        internal void InitializeControlMode() {
            if (dashboardDocument != null) {
                ValidateDashboardStorage();
                InitializeSingleDashboardStorage(dashboardDocument);
            }
            // The file is read and parsed on every load. A missing file or bad XML surfaces as an
            // exception from OnLoad.
            if (!string.IsNullOrEmpty(dashboardXmlPath)) {
                ValidateDashboardStorage();
                InitializeSingleDashboardStorage(XDocument.Parse(LoadDashboardFromFile(dashboardXmlPath)));
            }
            if (!string.IsNullOrEmpty(dashboardStorageFolder)) {
                ValidateDashboardStorage();
                SetDashboardStorage(new DashboardFileStorage(dashboardStorageFolder));
            }
            // DashboardTypeStorage goes through the DashboardStorageWrapper setter unwrapped,
            // which is what lets the check below recognize it.
            if (dashboardType != null) {
                ValidateDashboardStorage();
                DashboardTypeStorage typeStorage = new DashboardTypeStorage();
                typeStorage.RegisterDashboard(dashboardType);
                SetDashboardStorage(typeStorage);
            }
            // Runs after all the sources so it also catches a DashboardTypeStorage passed to
            // SetDashboardStorage. Any WorkingMode other than ViewerOnly makes it throw.
            if (WorkingMode != WorkingMode.ViewerOnly && DashboardStorageWrapper is DashboardTypeStorage) {
                throw new Exception("DashboardType/DashboardTypeStorage can be used if WorkingMode is set to the ViewerOnly mode.");
            }
            // Copied here rather than in the property setter, so the configurator uses the value
            // in effect when the page loads.
            dashboardConfigurator.AllowExecutingCustomSql = AllowExecutingCustomSql;
            dashboardConfigurator.SetObjectDataSourceCustomFillService((DevExpress.DashboardCommon.IObjectDataSourceCustomFillService)ServiceContainer.GetService(typeof(DevExpress.DashboardCommon.IObjectDataSourceCustomFillService)));
            // Each configurator event is forwarded to this control's event of the same purpose,
            // and Dispose removes the same handlers. The handlers are added each time this method
            // runs; OnLoad calls it once per request.
            dashboardConfigurator.ConfigureDataConnection += OnConfigureDataConnection;
            dashboardConfigurator.ConnectionError += OnConnectionError;
            dashboardConfigurator.DataLoading += OnDataLoading;
            dashboardConfigurator.ValidateCustomSqlQuery += OnValidateCustomSqlQuery;
            dashboardConfigurator.CustomParameters += OnCustomParameters;
            dashboardConfigurator.CustomAssemblyLoading += OnCustomAssemblyLoading;
            dashboardConfigurator.CustomExport += OnCustomExport;
            dashboardConfigurator.CustomizeExportDocument += OnCustomizeExportDocument;
            dashboardConfigurator.BeforeExportDocument += OnBeforeExportDocument;
            dashboardConfigurator.CustomPalette += OnCustomPalette;
            dashboardConfigurator.ConfigureDataReloadingTimeout += OnConfigureDataReloadingTimeout;
            dashboardConfigurator.ConfigureItemDataCalculation += OnConfigureItemDataCalculation;
            dashboardConfigurator.CustomFilterExpression += OnCustomFilterExpression;
            // Trust level is derived from WorkingMode rather than exposed as a public event.
            dashboardConfigurator.VerifyClientTrustLevel += OnVerifyClientTrustLevel;
            dashboardConfigurator.ExcelDataSourceBeforeFill += OnExcelDataSourceBeforeFill;
            // Created last, after storage, settings and handlers are in place. It is bound to the
            // per-control configurator, not to Default.
            actionExecutor = new ActionExecutor(dashboardConfigurator);
        }

        /// <summary>
        /// ViewerOnly gives Restricted trust; Designer or any other mode gives Full.
        /// </summary>
        private void OnVerifyClientTrustLevel(object sender, VerifyClientTrustLevelEventArgs e) {
            e.ClientTrustLevel = WorkingMode == WorkingMode.ViewerOnly ? ClientTrustLevel.Restricted : ClientTrustLevel.Full;
        }

        protected override string GetClientObjectClassName() {
            return "ASPxClientDashboard";
        }

        /// <summary>
        /// Passes the control itself as initOptions. Its IJSONCustomObject members supply the names
        /// and values of the client options.
        /// </summary>
        protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            properties.Add("initOptions", this);
        }

        /// <summary>
        /// At run time, the markup for the HTML resources is added as a literal child control. In
        /// the visual designer nothing is added.
        /// </summary>
        protected override void CreateControlHierarchy() {
            base.CreateControlHierarchy();
            if (!DesignMode) {
                WebFormsResourcesRegistrator registrator = new WebFormsResourcesRegistrator();
                Controls.Add(new LiteralControl(registrator.GetHtmlResources()));
            }
        }

        /// <summary>
        /// Registers the shared scripts first, then the embedded script resources in a fixed order:
        /// client data API, common code, then the designer.
        /// </summary>
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            new WebFormsResourcesRegistrator().RegisterScripts(Page);
            DevExpress.Web.Internal.ResourceManager.RegisterScriptResource(Page, typeof(ASPxDashboard), "DevExpress.DashboardWeb.Scripts.ClientDataAPI.js");
            DevExpress.Web.Internal.ResourceManager.RegisterScriptResource(Page, typeof(ASPxDashboard), "DevExpress.DashboardWeb.Scripts.Common.js");
            DevExpress.Web.Internal.ResourceManager.RegisterScriptResource(Page, typeof(ASPxDashboard), "DevExpress.DashboardWeb.Scripts.DashboardDesigner.js");
        }

        /// <summary>
        /// The widget theme follows UsefulColorScheme and is registered only in WebForms rendering.
        /// </summary>
        protected override void RegisterScriptBlocks() {
            base.RegisterScriptBlocks();
            if (!IsMvcRender()) {
                new WebFormsResourcesRegistrator().RegisterWidgetsTheme(Page, UsefulColorScheme);
            }
        }

        /// <summary>
        /// Skipped in the visual designer. At run time it registers the CSS for the current
        /// UsefulColorScheme.
        /// </summary>
        protected override void RegisterDefaultRenderCssFile() {
            if (DesignMode) {
                return;
            }
            new WebFormsResourcesRegistrator().RegisterCss(Page, UsefulColorScheme);
        }

        protected override bool HasRootTag() {
            return true;
        }

        protected override bool HasFunctionalityScripts() {
            return true;
        }

        /// <summary>
        /// Handles export postbacks. ValidateControlMode throws in configurator mode before
        /// actionExecutor, which is null there, is touched. The event argument is passed to
        /// PerformExport unchanged.
        /// </summary>
        protected override void RaisePostBackEvent(string eventArgument) {
            ValidateControlMode();
            actionExecutor.PerformExport(eventArgument);
        }

        /// <summary>
        /// The callback argument is JSON with url, method and data keys. A missing key makes the
        /// Hashtable return null, and ToString then throws. Only the part of url from the question
        /// mark on is kept, and ParseQueryString skips that leading question mark. For example,
        /// "DXDD.axd?action=x&amp;id=1" becomes "?action=x&amp;id=1" and gives action "x". A url
        /// with no question mark makes IndexOf return -1, and Substring throws.
        /// </summary>
        protected override void RaiseCallbackEvent(string eventArgument) {
            ValidateControlMode();
            System.Collections.Hashtable arguments = new WebFormsJsonSerializer().JsonToHashtable(eventArgument);
            string url = arguments["url"].ToString();
            string method = arguments["method"].ToString();
            string data = arguments["data"].ToString();
            url = url.Substring(url.IndexOf("?"));
            System.Collections.Specialized.NameValueCollection query = System.Web.HttpUtility.ParseQueryString(url);
            string action = query["action"];
            // Execute receives the request body through a delegate and the whole query collection,
            // the action key included. The result is kept until GetCallbackResult.
            response = actionExecutor.Execute(action, method, query, () => data);
        }

        /// <summary>
        /// Returns what the preceding RaiseCallbackEvent stored. Page callbacks call the two
        /// methods in that order within one request.
        /// </summary>
        protected override object GetCallbackResult() {
            return response;
        }

        protected override ClientSideEventsBase CreateClientSideEvents() {
            return new DashboardControlClientSideEvents();
        }

        /// <summary>
        /// Appends three Globalize calls to the base script: load the supplemental data, load the
        /// data for the current thread culture, then select that culture. For culture "de-DE", the
        /// data is requested with "de-DE" and "de", and the script ends with
        /// Globalize.locale('de-DE'). The culture is read from the current thread when the script
        /// is built.
        /// </summary>
        protected override string GetStartupScript() {
            StringBuilder script = new StringBuilder();
            script.Append(base.GetStartupScript());
            script.Append("Globalize.load(");
            script.Append(DevExpress.Web.Resources.CldrDataUtils.GetSupplementalJson());
            script.Append(");");
            script.Append("\n");
            script.Append("Globalize.load(");
            script.Append(DevExpress.Web.Resources.CldrDataUtils.GetCldrDataJson(System.Threading.Thread.CurrentThread.CurrentCulture.Name, System.Threading.Thread.CurrentThread.CurrentCulture.TwoLetterISOLanguageName));
            script.Append(");");
            script.Append("\n");
            script.Append("Globalize.locale('");
            script.Append(System.Threading.Thread.CurrentThread.CurrentCulture.Name);
            script.Append("');");
            return script.ToString();
        }

        protected internal override bool IsCallBacksEnabled() {
            return true;
        }

        /// <summary>
        /// Builds the URL for one action against CustomHandlerUri, with no extra parameters. It is
        /// passed as a delegate to the four URL containers of the endpoint collection, and it is
        /// virtual so a derived control can change how URLs are formed.
        /// </summary>
        protected virtual string GetUrl(string actionName) {
            return UrlGenerator.Generate(actionName, CustomHandlerUri, (IDictionary<string, object>)null);
        }

        /// <summary>
        /// Detaches the handlers that InitializeControlMode attached, after the base disposal. It
        /// also runs in configurator mode, where none were attached.
        /// </summary>
        public override void Dispose() {
            base.Dispose();
            if (dashboardConfigurator != null) {
                dashboardConfigurator.ConfigureDataConnection -= OnConfigureDataConnection;
                dashboardConfigurator.ConnectionError -= OnConnectionError;
                dashboardConfigurator.DataLoading -= OnDataLoading;
                dashboardConfigurator.ValidateCustomSqlQuery -= OnValidateCustomSqlQuery;
                dashboardConfigurator.CustomParameters -= OnCustomParameters;
                dashboardConfigurator.CustomAssemblyLoading -= OnCustomAssemblyLoading;
                dashboardConfigurator.CustomExport -= OnCustomExport;
                dashboardConfigurator.CustomizeExportDocument -= OnCustomizeExportDocument;
                dashboardConfigurator.BeforeExportDocument -= OnBeforeExportDocument;
                dashboardConfigurator.CustomPalette -= OnCustomPalette;
                dashboardConfigurator.ConfigureDataReloadingTimeout -= OnConfigureDataReloadingTimeout;
                dashboardConfigurator.ConfigureItemDataCalculation -= OnConfigureItemDataCalculation;
                dashboardConfigurator.CustomFilterExpression -= OnCustomFilterExpression;
                dashboardConfigurator.VerifyClientTrustLevel -= OnVerifyClientTrustLevel;
                dashboardConfigurator.ExcelDataSourceBeforeFill -= OnExcelDataSourceBeforeFill;
            }
        }

        /// <summary>
        /// Guards the callback and postback paths. They need the per-control ActionExecutor, which
        /// only the control's own mode creates.
        /// </summary>
        private void ValidateControlMode() {
            if (UseDashboardConfigurator) {
                throw new InvalidOperationException("This operation is not supported if the UseDashboardService mode is used.");
            }
        }

        /// <summary>
        /// Throws when the storage getter yields any non-null storage. The message lists the ways
        /// to supply a dashboard, of which only one may be used.
        /// </summary>
        private void ValidateDashboardStorage() {
            if (DashboardStorageWrapper != null) {
                StringBuilder message = new StringBuilder();
                message.AppendLine("Dashboard loading settings conflict. Use one of the following approaches to load a dashboard:");
                message.AppendLine("-Specify a path to the dashboard XML file using the DashboardXmlPath property.");
                message.AppendLine("-Call the OpenDashboard method.");
                message.AppendLine("-Provide a dashboard created at design time using the DashboardType property.");
                message.AppendLine("-Provide a path to a folder containing dashboards using DashboardStorageFolder.");
                message.AppendLine("-Use the SetDashboardStorage to specify a custom dashboard storage.");
                throw new Exception(message.ToString());
            }
        }

        /// <summary>
        /// Serves one document under the fixed id "DashboardID" and turns off creating and opening
        /// dashboards on the client. It overwrites InitialDashboardId, including a value
        /// InitializeUrlState has just taken from the query string.
        /// </summary>
        private void InitializeSingleDashboardStorage(XDocument dashboard) {
            InitialDashboardId = "DashboardID";
            AllowCreateNewDashboard = false;
            AllowOpenDashboard = false;
            DashboardStorageWrapper = new SingleDashboardStorage(dashboard);
        }

        /// <summary>
        /// The serializer reads the client options by index: first this count, then the name and
        /// value at each position of JSonPropertyInfo.
        /// </summary>
        int DevExpress.Web.Internal.IJSONCustomObject.PropertiesCount {
            get { return JSonPropertyInfo.Count; }
        }

        string DevExpress.Web.Internal.IJSONCustomObject.GetPropertyName(int index) {
            return JSonPropertyInfo[index].Name;
        }

        /// <summary>
        /// The getter runs at this moment, so the value reflects the property as it stands when
        /// serialized.
        /// </summary>
        object DevExpress.Web.Internal.IJSONCustomObject.GetPropertyValue(int index) {
            return JSonPropertyInfo[index].Getter();
        }

        /// <summary>
        /// Joins the page type's full name, the control's UniqueID and a fixed suffix. For example,
        /// page type "ASP.default_aspx" with UniqueID "ASPxDashboard1" gives
        /// "ASP.default_aspx_ASPxDashboard1_DX". Without a page it gives "_ASPxDashboard1_DX".
        /// Virtual so a derived control can change the key.
        /// </summary>
        protected virtual string GetUniqueID() {
            return (Page != null ? Page.GetType().FullName : string.Empty) + "_" + UniqueID + "_DX";
        }

        /// <summary>
        /// The configurator's data session key. The same control on the same page yields the same
        /// key on every request, while different pages or controls get different keys.
        /// </summary>
        string DevExpress.DashboardCommon.Native.DashboardRestfulService.IDataSessionConsumer.GetDataSessionId() {
            return GetUniqueID();
        }

        /// <summary>
        /// Fetches the delegate for its key from Events. With no subscribers the lookup returns
        /// null and nothing runs. The sender is this control, not the storage.
        /// </summary>
        void IEventStorageProvider.RaiseDashboardLoading(DashboardLoadingWebEventArgs args) {
            DashboardLoadingWebEventHandler handler = (DashboardLoadingWebEventHandler)Events[dashboardLoading];
            if (handler != null) {
                handler(this, args);
            }
        }

        /// <summary>
        /// Same pattern for DashboardAdding subscribers.
        /// </summary>
        void IEventStorageProvider.RaiseDashboardAdding(DashboardAddingWebEventArgs args) {
            DashboardAddingWebEventHandler handler = (DashboardAddingWebEventHandler)Events[dashboardAdding];
            if (handler != null) {
                handler(this, args);
            }
        }

        /// <summary>
        /// Same pattern for DashboardSaving; whatever handlers change on args stays on that same
        /// instance for the caller.
        /// </summary>
        void IEventStorageProvider.RaiseDashboardSaving(DashboardSavingWebEventArgs args) {
            DashboardSavingWebEventHandler handler = (DashboardSavingWebEventHandler)Events[dashboardSaving];
            if (handler != null) {
                handler(this, args);
            }
        }

        /// <summary>
        /// Same pattern for RequestDashboardIDs subscribers.
        /// </summary>
        void IEventStorageProvider.RaiseRequestDashboardIDs(RequestDashboardIDsWebEventArgs args) {
            RequestDashboardIDsWebEventHandler handler = (RequestDashboardIDsWebEventHandler)Events[requestDashboardIDs];
            if (handler != null) {
                handler(this, args);
            }
        }

        private void RaiseGetDashboardInitialState(RequestDashboardIDsWebEventArgs args) {
            RequestDashboardIDsWebEventHandler handler = (RequestDashboardIDsWebEventHandler)Events[requestDashboardIDs];
            if (handler != null) {
                handler(this, args);
            }
        }

        /// <summary>
        /// Raises SetInitialDashboardState with the id and document, then returns whatever
        /// InitialState handlers left on the args. With no handler, it returns the value the args
        /// start with.
        /// </summary>
        DevExpress.DashboardCommon.DashboardState IDashboardStateService.GetState(string dashboardId, XDocument dashboard) {
            SetInitialDashboardStateEventArgs args = new SetInitialDashboardStateEventArgs(dashboardId, dashboard);
            OnSetInitialDashboardState(this, args);
            return args.InitialState;
        }

        /// <summary>
        /// The license is checked against this control type, the same type validated in the
        /// constructor.
        /// </summary>
        protected override Type GetLicenseType() {
            return typeof(ASPxDashboard);
        }

        /// <summary>
        /// Static, so one setting applies to every instance in the application domain.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,HandleServerErrors")]
        public static bool HandleServerErrors { get; set; }

        /// <summary>
        /// Alias for InitialDashboardId, hidden from the designer and the editor. Both read and
        /// write the same property-bag entry.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string DashboardId {
            get { return InitialDashboardId; }
            set { InitialDashboardId = value; }
        }

        /// <summary>
        /// Read by the client as initialDashboardId. InitializeUrlState and
        /// InitializeSingleDashboardStorage may replace it during OnLoad.
        /// </summary>
        [DefaultValue(DefaultInitialDashboardId)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,InitialDashboardId")]
        [Category("Dashboard Storage")]
        public string InitialDashboardId {
            get { return GetStringProperty(PropertyInitialDashboardId, DefaultInitialDashboardId); }
            set { SetStringProperty(PropertyInitialDashboardId, DefaultInitialDashboardId, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,LoadDefaultDashboard")]
        [DefaultValue(DefaultLoadDefaultDashboard)]
        [Category("Dashboard Storage")]
        public bool LoadDefaultDashboard {
            get { return GetBoolProperty(PropertyLoadDefaultDashboard, DefaultLoadDefaultDashboard); }
            set { SetBoolProperty(PropertyLoadDefaultDashboard, DefaultLoadDefaultDashboard, value); }
        }

        /// <summary>
        /// Held in a plain field rather than the property bag. It is read only by
        /// InitializeControlMode, which loads and parses the file on each request.
        /// </summary>
        [Category("Dashboard Storage")]
        [Editor("System.Web.UI.Design.XmlUrlEditor", "System.Drawing.Design.UITypeEditor,System.Drawing")]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,DashboardXmlPath")]
        [DefaultValue(DefaultDashboardXmlPath)]
        [Localizable(false)]
        [UrlProperty]
        [AutoFormatEnable]
        [AutoFormatUrlProperty]
        public string DashboardXmlPath {
            get { return dashboardXmlPath; }
            set { dashboardXmlPath = value; }
        }

        /// <summary>
        /// A non-empty folder makes InitializeControlMode install a DashboardFileStorage over that
        /// folder, subject to ValidateDashboardStorage.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,DashboardStorageFolder")]
        [Editor("System.Windows.Forms.Design.FolderNameEditor, System.Design", "System.Drawing.Design.UITypeEditor,System.Drawing")]
        [Category("Dashboard Storage")]
        [DefaultValue(DefaultDashboardStorageFolder)]
        public string DashboardStorageFolder {
            get { return dashboardStorageFolder; }
            set { dashboardStorageFolder = value; }
        }

        /// <summary>
        /// Besides going to the client, it sets the trust level in OnVerifyClientTrustLevel and
        /// decides whether a DashboardTypeStorage is allowed; only ViewerOnly allows one.
        /// </summary>
        [Category("Behavior")]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,WorkingMode")]
        [DefaultValue(DefaultWorkingMode)]
        public WorkingMode WorkingMode {
            get { return (WorkingMode)GetEnumProperty(PropertyWorkingMode, DefaultWorkingMode); }
            set { SetEnumProperty(PropertyWorkingMode, DefaultWorkingMode, value); }
        }

        /// <summary>
        /// Alias for InitialDashboardState; both share one property-bag entry.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string DashboardState {
            get { return InitialDashboardState; }
            set { InitialDashboardState = value; }
        }

        /// <summary>
        /// Empty by default. InitializeUrlState may replace it with the dashboardState query value.
        /// </summary>
        [DefaultValue("")]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,InitialDashboardState")]
        [Category("Behavior")]
        public string InitialDashboardState {
            get { return GetStringProperty(PropertyInitialDashboardState, string.Empty); }
            set { SetStringProperty(PropertyInitialDashboardState, string.Empty, value); }
        }

        /// <summary>
        /// When set, InitializeControlMode registers this type in a new DashboardTypeStorage, which
        /// WorkingMode must be ViewerOnly to accept.
        /// </summary>
        [Category("Behavior")]
        [DefaultValue((string)null)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,DashboardType")]
        public Type DashboardType {
            get { return dashboardType; }
            set { dashboardType = value; }
        }

        /// <summary>
        /// Read on the server by InitializeUrlState and sent to the client in the url-state
        /// extension.
        /// </summary>
        [DefaultValue(DefaultIncludeDashboardIdToUrl)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,IncludeDashboardIdToUrl")]
        [Category("Behavior")]
        public bool IncludeDashboardIdToUrl {
            get { return GetBoolProperty(PropertyIncludeDashboardIdToUrl, DefaultIncludeDashboardIdToUrl); }
            set { SetBoolProperty(PropertyIncludeDashboardIdToUrl, DefaultIncludeDashboardIdToUrl, value); }
        }

        /// <summary>
        /// Same two uses as IncludeDashboardIdToUrl, for the dashboardState query value.
        /// </summary>
        [Category("Behavior")]
        [DefaultValue(DefaultIncludeDashboardStateToUrl)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,IncludeDashboardStateToUrl")]
        public bool IncludeDashboardStateToUrl {
            get { return GetBoolProperty(PropertyIncludeDashboardStateToUrl, DefaultIncludeDashboardStateToUrl); }
            set { SetBoolProperty(PropertyIncludeDashboardStateToUrl, DefaultIncludeDashboardStateToUrl, value); }
        }

        /// <summary>
        /// Forced to false by InitializeSingleDashboardStorage when a single document or file is
        /// loaded.
        /// </summary>
        [Category("Behavior")]
        [DefaultValue(DefaultAllowCreateNewDashboard)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,AllowCreateNewDashboard")]
        public bool AllowCreateNewDashboard {
            get { return GetBoolProperty(PropertyAllowCreateNewDashboard, DefaultAllowCreateNewDashboard); }
            set { SetBoolProperty(PropertyAllowCreateNewDashboard, DefaultAllowCreateNewDashboard, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,AllowOpenDashboard")]
        [Category("Behavior")]
        [DefaultValue(DefaultAllowOpenDashboard)]
        public bool AllowOpenDashboard {
            get { return GetBoolProperty(PropertyAllowOpenDashboard, DefaultAllowOpenDashboard); }
            set { SetBoolProperty(PropertyAllowOpenDashboard, DefaultAllowOpenDashboard, value); }
        }

        /// <summary>
        /// Writes only when the value actually changes. The default, true, is written as a literal
        /// rather than a named constant.
        /// </summary>
        [Category("Behavior")]
        [DefaultValue(true)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,AllowExportDashboard")]
        public bool AllowExportDashboard {
            get { return GetBoolProperty("AllowExportDashboard", true); }
            set {
                if (value != AllowExportDashboard) {
                    SetBoolProperty("AllowExportDashboard", true, value);
                }
            }
        }

        /// <summary>
        /// Same change-only write as AllowExportDashboard, with false as the default.
        /// </summary>
        [DefaultValue(false)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,AllowExportDashboardItems")]
        [Category("Behavior")]
        public bool AllowExportDashboardItems {
            get { return GetBoolProperty("AllowExportDashboardItems", false); }
            set {
                if (value != AllowExportDashboardItems) {
                    SetBoolProperty("AllowExportDashboardItems", false, value);
                }
            }
        }

        [Category("Behavior")]
        [DefaultValue(DefaultLimitVisibleDataMode)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,LimitVisibleDataMode")]
        public LimitVisibleDataMode LimitVisibleDataMode {
            get { return (LimitVisibleDataMode)GetEnumProperty(PropertyLimitVisibleDataMode, DefaultLimitVisibleDataMode); }
            set { SetEnumProperty(PropertyLimitVisibleDataMode, DefaultLimitVisibleDataMode, value); }
        }

        /// <summary>
        /// Sent only to the client's data source wizard. Executing custom SQL on the server is
        /// governed separately by AllowExecutingCustomSql.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,EnableCustomSql")]
        [DefaultValue(DefaultEnableCustomSql)]
        [Category("Behavior")]
        public bool EnableCustomSql {
            get { return GetBoolProperty(PropertyEnableCustomSql, DefaultEnableCustomSql); }
            set { SetBoolProperty(PropertyEnableCustomSql, DefaultEnableCustomSql, value); }
        }

        /// <summary>
        /// Copied into the per-control configurator by InitializeControlMode. In configurator mode
        /// this control does not pass it to Default.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,AllowExecutingCustomSql ")]
        [Category("Behavior")]
        [DefaultValue(DefaultAllowExecutingCustomSql)]
        public bool AllowExecutingCustomSql {
            get { return GetBoolProperty(PropertyAllowExecutingCustomSql, DefaultAllowExecutingCustomSql); }
            set { SetBoolProperty(PropertyAllowExecutingCustomSql, DefaultAllowExecutingCustomSql, value); }
        }

        /// <summary>
        /// Obsolete; the constructor gives it the objects of the three format-specific option
        /// properties.
        /// </summary>
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Obsolete("This property is obsolete now. Use ASPxDashboard.PdfExportOptions, ASPxDashboard.ImageExportOptions and ASPxDashboard.ExcelExportOptions instead.")]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ExportOptions")]
        [TypeConverter(typeof(ExpandableObjectConverter))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DashboardExportOptions ExportOptions {
            get { return exportOptions; }
        }

        /// <summary>
        /// Read-only: the same object lives for the life of the control and is also placed in the
        /// export extension sent to the client.
        /// </summary>
        [TypeConverter(typeof(ExpandableObjectConverter))]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,PdfExportOptions")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [Category("Behavior")]
        public DevExpress.DashboardCommon.DashboardPdfExportOptions PdfExportOptions {
            get { return pdfExportOptions; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [TypeConverter(typeof(ExpandableObjectConverter))]
        [Category("Behavior")]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ImageExportOptions")]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public DevExpress.DashboardCommon.DashboardImageExportOptions ImageExportOptions {
            get { return imageExportOptions; }
        }

        [Category("Behavior")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ExcelExportOptions")]
        [TypeConverter(typeof(ExpandableObjectConverter))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public DevExpress.DashboardCommon.DashboardExcelExportOptions ExcelExportOptions {
            get { return excelExportOptions; }
        }

        /// <summary>
        /// Stored under the ShowConfirmDialogOnClose key and sent to the client as
        /// showConfirmationOnBrowserClosing.
        /// </summary>
        [Category("Behavior")]
        [DefaultValue(DefaultShowConfirmationOnBrowserClosing)]
        public bool ShowConfirmationOnBrowserClosing {
            get { return GetBoolProperty(PropertyShowConfirmationOnBrowserClosing, DefaultShowConfirmationOnBrowserClosing); }
            set { SetBoolProperty(PropertyShowConfirmationOnBrowserClosing, DefaultShowConfirmationOnBrowserClosing, value); }
        }

        /// <summary>
        /// Maps onto the inherited client instance name.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ClientInstanceName")]
        [DefaultValue("")]
        [AutoFormatDisable]
        [Category("Client-Side")]
        public string ClientInstanceName {
            get { return ClientInstanceNameInternal; }
            set { ClientInstanceNameInternal = value; }
        }

        [Category("Client-Side")]
        [AutoFormatDisable]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public Dictionary<string, object> JSProperties {
            get { return JSPropertiesInternal; }
        }

        [Category("Client-Side")]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,CustomJSProperties")]
        public event CustomJSPropertiesEventHandler CustomJSProperties {
            add { Events.AddHandler(EventCustomJsProperties, value); }
            remove { Events.RemoveHandler(EventCustomJsProperties, value); }
        }

        /// <summary>
        /// Virtual, so a derived control can fix the mode. OnLoad reads it to choose between the
        /// two modes. ActualDashboardConfigurator, handler validation, ValidateControlMode and the
        /// isCallbackMode entry all depend on it too.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,UseDashboardConfigurator")]
        [DefaultValue(DefaultUseDashboardConfigurator)]
        [Category("Behavior")]
        public virtual bool UseDashboardConfigurator {
            get { return GetBoolProperty(PropertyUseDashboardConfigurator, DefaultUseDashboardConfigurator); }
            set { SetBoolProperty(PropertyUseDashboardConfigurator, DefaultUseDashboardConfigurator, value); }
        }

        /// <summary>
        /// Casts the object that CreateClientSideEvents creates.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [MergableProperty(false)]
        [AutoFormatDisable]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ClientSideEvents")]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public DashboardControlClientSideEvents ClientSideEvents {
            get { return (DashboardControlClientSideEvents)ClientSideEventsInternal; }
        }

        [Category("Behavior")]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ResizeByTimer")]
        [DefaultValue(DefaultResizeByTimer)]
        public bool ResizeByTimer {
            get { return GetBoolProperty(PropertyResizeByTimer, DefaultResizeByTimer); }
            set { SetBoolProperty(PropertyResizeByTimer, DefaultResizeByTimer, value); }
        }

        [DefaultValue(DefaultUseCardLegacyLayout)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,UseCardLegacyLayout")]
        public bool UseCardLegacyLayout {
            get { return GetBoolProperty(PropertyUseCardLegacyLayout, DefaultUseCardLegacyLayout); }
            set { SetBoolProperty(PropertyUseCardLegacyLayout, DefaultUseCardLegacyLayout, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,MobileLayoutEnabled")]
        [DefaultValue(DefaultMobileLayoutEnabled)]
        [Category("Behavior")]
        public MobileLayoutMode MobileLayoutEnabled {
            get { return (MobileLayoutMode)GetEnumProperty(PropertyMobileLayoutEnabled, DefaultMobileLayoutEnabled); }
            set { SetEnumProperty(PropertyMobileLayoutEnabled, DefaultMobileLayoutEnabled, value); }
        }

        [DefaultValue(DefaultAllowMaximizeItems)]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,AllowMaximizeItems")]
        [Category("Behavior")]
        public bool AllowMaximizeItems {
            get { return GetBoolProperty(PropertyAllowMaximizeItems, DefaultAllowMaximizeItems); }
            set { SetBoolProperty(PropertyAllowMaximizeItems, DefaultAllowMaximizeItems, value); }
        }

        /// <summary>
        /// Its Uri and RequestHttpHeaders shape the endpoint entries of JSonPropertyInfo when that
        /// list is first built.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,BackendOptions")]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [Category("Behavior")]
        [TypeConverter(typeof(ExpandableObjectConverter))]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public DashboardBackendOptions BackendOptions {
            get { return backendOptions; }
        }

        /// <summary>
        /// Storage events are raised through the IEventStorageProvider methods, not forwarded from
        /// a configurator event.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,DashboardLoading")]
        [Category("Dashboard Storage")]
        public event DashboardLoadingWebEventHandler DashboardLoading {
            add { Events.AddHandler(dashboardLoading, value); }
            remove { Events.RemoveHandler(dashboardLoading, value); }
        }

        [Category("Dashboard Storage")]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,DashboardSaving")]
        public event DashboardSavingWebEventHandler DashboardSaving {
            add { Events.AddHandler(dashboardSaving, value); }
            remove { Events.RemoveHandler(dashboardSaving, value); }
        }

        [Category("Dashboard Storage")]
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,RequestDashboards")]
        public event RequestDashboardIDsWebEventHandler RequestDashboardIDs {
            add { Events.AddHandler(requestDashboardIDs, value); }
            remove { Events.RemoveHandler(requestDashboardIDs, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,DashboardAdding")]
        [Category("Dashboard Storage")]
        public event DashboardAddingWebEventHandler DashboardAdding {
            add { Events.AddHandler(dashboardAdding, value); }
            remove { Events.RemoveHandler(dashboardAdding, value); }
        }

        /// <summary>
        /// Fed by the configurator's ValidateCustomSqlQuery event through OnValidateCustomSqlQuery,
        /// which InitializeControlMode attaches only in the control's own mode.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ValidateDashboardCustomSqlQuery")]
        public event ValidateDashboardCustomSqlQueryWebEventHandler ValidateDashboardCustomSqlQuery {
            add { Events.AddHandler(validateDashboardCustomSqlQuery, value); }
            remove { Events.RemoveHandler(validateDashboardCustomSqlQuery, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,DataLoading")]
        public event DataLoadingWebEventHandler DataLoading {
            add { Events.AddHandler(dataLoading, value); }
            remove { Events.RemoveHandler(dataLoading, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ConnectionError")]
        public event ConnectionErrorWebEventHandler ConnectionError {
            add { Events.AddHandler(connectionError, value); }
            remove { Events.RemoveHandler(connectionError, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ConfigureDataConnection")]
        public event ConfigureDataConnectionWebEventHandler ConfigureDataConnection {
            add { Events.AddHandler(configureDataConnection, value); }
            remove { Events.RemoveHandler(configureDataConnection, value); }
        }

        /// <summary>
        /// Uses the inherited EventCustomDataCallback key rather than a key declared in this class.
        /// </summary>
        [DXDescription("DevExpress.Web.ASPxDashboard,CustomDataCallback")]
        public event CustomDataCallbackEventHandler CustomDataCallback {
            add { Events.AddHandler(EventCustomDataCallback, value); }
            remove { Events.RemoveHandler(EventCustomDataCallback, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,CustomExport")]
        public event CustomExportWebEventHandler CustomExport {
            add { Events.AddHandler(customExport, value); }
            remove { Events.RemoveHandler(customExport, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,CustomizeExportDocument")]
        public event CustomizeExportDocumentWebEventHandler CustomizeExportDocument {
            add { Events.AddHandler(customizeExportDocument, value); }
            remove { Events.RemoveHandler(customizeExportDocument, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,BeforeExportDocument")]
        public event BeforeExportDocumentWebEventHandler BeforeExportDocument {
            add { Events.AddHandler(beforeExportDocument, value); }
            remove { Events.RemoveHandler(beforeExportDocument, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,CustomPalette")]
        public event CustomPaletteWebEventHandler CustomPalette {
            add { Events.AddHandler(customPalette, value); }
            remove { Events.RemoveHandler(customPalette, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,CustomParameters")]
        public event CustomParametersWebEventHandler CustomParameters {
            add { Events.AddHandler(customParameters, value); }
            remove { Events.RemoveHandler(customParameters, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,CustomAssemblyLoading")]
        public event CustomAssemblyLoadingWebEventHandler CustomAssemblyLoading {
            add { Events.AddHandler(customAssemblyLoading, value); }
            remove { Events.RemoveHandler(customAssemblyLoading, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ConfigureDataReloadingTimeout")]
        public event ConfigureDataReloadingTimeoutWebEventHandler ConfigureDataReloadingTimeout {
            add { Events.AddHandler(configureDataReloadingTimeout, value); }
            remove { Events.RemoveHandler(configureDataReloadingTimeout, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ConfigureItemDataCalculation")]
        public event ConfigureItemDataCalculationWebEventHandler ConfigureItemDataCalculation {
            add { Events.AddHandler(configureItemDataCalculation, value); }
            remove { Events.RemoveHandler(configureItemDataCalculation, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,CustomFilterExpression")]
        public event CustomFilterExpressionWebEventHandler CustomFilterExpression {
            add { Events.AddHandler(customFilterExpression, value); }
            remove { Events.RemoveHandler(customFilterExpression, value); }
        }

        /// <summary>
        /// Raised from IDashboardStateService.GetState whenever the configurator asks for a
        /// dashboard's initial state.
        /// </summary>
        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,SetInitialDashboardState")]
        public event SetInitialDashboardStateEventHandler SetInitialDashboardState {
            add { Events.AddHandler(setInitialDashboardState, value); }
            remove { Events.RemoveHandler(setInitialDashboardState, value); }
        }

        [DXDescription("DevExpress.DashboardWeb.ASPxDashboard,ExcelDataSourceBeforeFill")]
        public event ExcelDataSourceBeforeFillWebEventHandler ExcelDataSourceBeforeFill {
            add { Events.AddHandler(excelDataSourceBeforeFill, value); }
            remove { Events.RemoveHandler(excelDataSourceBeforeFill, value); }
        }

        /// <summary>
        /// Goes through the DashboardStorageWrapper setter, so the storage is wrapped unless it is
        /// a DashboardTypeStorage. While the getter yields a storage, any other source set for
        /// InitializeControlMode makes ValidateDashboardStorage throw.
        /// </summary>
        public void SetDashboardStorage(IDashboardStorage dashboardStorage) {
            DashboardStorageWrapper = dashboardStorage;
        }

        /// <summary>
        /// Replaces the in-memory data source storage set in the constructor, on the per-control
        /// configurator only.
        /// </summary>
        public void SetDataSourceStorage(IDataSourceStorage dataSourceStorage) {
            dashboardConfigurator.SetDataSourceStorage(dataSourceStorage);
        }

        public void SetConnectionStringsProvider(DevExpress.DataAccess.Web.IDataSourceWizardConnectionStringsProvider provider) {
            dashboardConfigurator.SetConnectionStringsProvider(provider);
        }

        /// <summary>
        /// Parses immediately, so malformed XML throws here rather than during load.
        /// </summary>
        public void OpenDashboard(string xml) {
            OpenDashboard(XDocument.Parse(xml));
        }

        /// <summary>
        /// Only stores the document. It takes effect when this control's OnLoad runs
        /// InitializeControlMode, so a call made after that is not read during the current request.
        /// </summary>
        public void OpenDashboard(XDocument document) {
            dashboardDocument = document;
        }

        /// <summary>
        /// Both overloads hand the provider to the per-control configurator, not to Default.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public void SetDBSchemaProvider(DevExpress.DataAccess.Sql.IDBSchemaProvider provider) {
            dashboardConfigurator.SetDBSchemaProvider(provider);
        }

        public void SetDBSchemaProvider(DevExpress.DataAccess.Sql.IDBSchemaProviderEx provider) {
            dashboardConfigurator.SetDBSchemaProvider(provider);
        }

        /// <summary>
        /// Overridden only to attach a designer type converter; the value is the base property's.
        /// </summary>
        [TypeConverter("DevExpress.Web.Design.ExtendedColorSchemeConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
        public override string ColorScheme {
            get { return base.ColorScheme; }
            set { base.ColorScheme = value; }
        }

        /// <summary>
        /// Re-raises to this control's subscribers with the control as sender; it does nothing when
        /// none are attached.
        /// </summary>
        private void OnDashboardSaving(object sender, DashboardSavingWebEventArgs e) {
            DashboardSavingWebEventHandler handler = (DashboardSavingWebEventHandler)Events[dashboardSaving];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnDashboardLoading(object sender, DashboardLoadingWebEventArgs e) {
            DashboardLoadingWebEventHandler handler = (DashboardLoadingWebEventHandler)Events[dashboardLoading];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnRequestDashboards(object sender, RequestDashboardIDsWebEventArgs e) {
            RequestDashboardIDsWebEventHandler handler = (RequestDashboardIDsWebEventHandler)Events[requestDashboardIDs];
            if (handler != null) {
                handler(this, e);
            }
        }

        /// <summary>
        /// Same forwarding pattern for each configurator event attached in InitializeControlMode.
        /// The configurator's sender is replaced by this control, and the args object is passed
        /// through unchanged, so whatever handlers set on it reaches the configurator.
        /// </summary>
        private void OnValidateCustomSqlQuery(object sender, ValidateDashboardCustomSqlQueryWebEventArgs e) {
            ValidateDashboardCustomSqlQueryWebEventHandler handler = (ValidateDashboardCustomSqlQueryWebEventHandler)Events[validateDashboardCustomSqlQuery];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnDataLoading(object sender, DataLoadingWebEventArgs e) {
            DataLoadingWebEventHandler handler = (DataLoadingWebEventHandler)Events[dataLoading];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnConnectionError(object sender, ConnectionErrorWebEventArgs e) {
            ConnectionErrorWebEventHandler handler = (ConnectionErrorWebEventHandler)Events[connectionError];
            if (handler != null) {
                handler(this, e);
            }
        }

        /// <summary>
        /// Handlers work on the configurator's own args instance, so settings they make there are
        /// visible to the configurator after the call.
        /// </summary>
        private void OnConfigureDataConnection(object sender, ConfigureDataConnectionWebEventArgs e) {
            ConfigureDataConnectionWebEventHandler handler = (ConfigureDataConnectionWebEventHandler)Events[configureDataConnection];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnCustomParameters(object sender, CustomParametersWebEventArgs e) {
            CustomParametersWebEventHandler handler = (CustomParametersWebEventHandler)Events[customParameters];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnCustomAssemblyLoading(object sender, CustomAssemblyLoadingWebEventArgs e) {
            CustomAssemblyLoadingWebEventHandler handler = (CustomAssemblyLoadingWebEventHandler)Events[customAssemblyLoading];
            if (handler != null) {
                handler(this, e);
            }
        }

        /// <summary>
        /// Forwards the configurator's custom export request. The same args instance returns to the
        /// configurator with any handler changes.
        /// </summary>
        private void OnCustomExport(object sender, CustomExportWebEventArgs e) {
            CustomExportWebEventHandler handler = (CustomExportWebEventHandler)Events[customExport];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnCustomizeExportDocument(object sender, CustomizeExportDocumentWebEventArgs e) {
            CustomizeExportDocumentWebEventHandler handler = (CustomizeExportDocumentWebEventHandler)Events[customizeExportDocument];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnBeforeExportDocument(object sender, BeforeExportDocumentWebEventArgs e) {
            BeforeExportDocumentWebEventHandler handler = (BeforeExportDocumentWebEventHandler)Events[beforeExportDocument];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnCustomPalette(object sender, CustomPaletteWebEventArgs e) {
            CustomPaletteWebEventHandler handler = (CustomPaletteWebEventHandler)Events[customPalette];
            if (handler != null) {
                handler(this, e);
            }
        }

        /// <summary>
        /// Whatever timeout handlers set on e is seen by the configurator, since the args instance
        /// is shared.
        /// </summary>
        private void OnConfigureDataReloadingTimeout(object sender, ConfigureDataReloadingTimeoutWebEventArgs e) {
            ConfigureDataReloadingTimeoutWebEventHandler handler = (ConfigureDataReloadingTimeoutWebEventHandler)Events[configureDataReloadingTimeout];
            if (handler != null) {
                handler(this, e);
            }
        }

        /// <summary>
        /// Forwards the configurator's notice before an Excel data source is filled, with the args
        /// passed through as received.
        /// </summary>
        private void OnExcelDataSourceBeforeFill(object sender, ExcelDataSourceBeforeFillWebEventArgs e) {
            ExcelDataSourceBeforeFillWebEventHandler handler = (ExcelDataSourceBeforeFillWebEventHandler)Events[excelDataSourceBeforeFill];
            if (handler != null) {
                handler(this, e);
            }
        }

        private void OnConfigureItemDataCalculation(object sender, ConfigureItemDataCalculationWebEventArgs e) {
            ConfigureItemDataCalculationWebEventHandler handler = (ConfigureItemDataCalculationWebEventHandler)Events[configureItemDataCalculation];
            if (handler != null) {
                handler(this, e);
            }
        }

        /// <summary>
        /// Handlers adjust the filter on the shared args; the configurator reads the result after
        /// the call.
        /// </summary>
        private void OnCustomFilterExpression(object sender, CustomFilterExpressionWebEventArgs e) {
            CustomFilterExpressionWebEventHandler handler = (CustomFilterExpressionWebEventHandler)Events[customFilterExpression];
            if (handler != null) {
                handler(this, e);
            }
        }

        /// <summary>
        /// Raised only by IDashboardStateService.GetState. The InitialState that handlers set on e
        /// becomes that method's return value.
        /// </summary>
        private void OnSetInitialDashboardState(object sender, SetInitialDashboardStateEventArgs e) {
            SetInitialDashboardStateEventHandler handler = (SetInitialDashboardStateEventHandler)Events[setInitialDashboardState];
            if (handler != null) {
                handler(this, e);
            }
        }
    }
}
