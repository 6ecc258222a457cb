/*
 * Plugs dashboard support into an XAF application as a module. It resolves the dashboard data
 * class: an assigned `DashboardDataType` wins, otherwise one of two known `DashboardData` types is
 * looked up by assembly and type name. That class is then exported, given a default caption, image
 * and default property, and fed to the model generators and controllers the module registers.
 * `Setup` subscribes to `LoggedOn`, whose handler runs once to wire the visibility indicator,
 * `DashboardsVisibleTypesProvider` and the shared `DataProvider` to the logged-on application.
 * Static helpers locate the module, deactivate controllers when it is missing, and seed dashboard
 * records from XML strings or embedded resources.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Reflection;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Design;
using DevExpress.ExpressApp.Localization;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Updating;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Utils.Reflection;
using DevExpress.Persistent.Base;
using DevExpress.Utils;
using DevExpress.Utils.Design;

namespace DevExpress.ExpressApp.Dashboards {
    [DXToolboxItem(true)]
    [ToolboxBitmap(typeof(DashboardsModule), "Resources.Toolbox_Module_Dashboards.ico")]
    [Description("Contains base classes and services that are used by the DashboardsWindowsFormsModule and DashboardsAspNetModule.")]
    [ToolboxTabName("DX.18.1: XAF Modules")]
    public sealed class DashboardsModule : ModuleBase {
        public const string DashboardDetailViewName = "DashboardViewer_DetailView";
        public const string DashboardViewItemId = "DashboardViewer";

        public const string DefaultDashboardDataCaption = "Dashboard";
        public const string DefaultDashboardDataProperty = "Title";
        public const string DefaultDashboardDataImageName = "BO_Dashboard";

        /// <summary>
        /// Static field, so every module instance and application in the process shares one
        /// provider; setting it to null makes the next read create a fresh default one.
        /// </summary>
        static DashboardDataProvider dataProvider;
        public static DashboardDataProvider DataProvider {
            get {
                if(dataProvider == null) {
                    dataProvider = new DashboardDataProvider();
                }
                return dataProvider;
            }
            set { dataProvider = value; }
        }

        public override void Setup(XafApplication application) {
            base.Setup(application);
            application.LoggedOn += Application_LoggedOn;
        }
        /// <summary>
        /// Reading `DashboardDataType` here can run the default lookup, which throws outside design
        /// mode when neither known type is found.
        /// </summary>
        protected override IEnumerable<Type> GetDeclaredExportedTypes() {
            if(DashboardDataType == null) {
                return Type.EmptyTypes;
            }
            return new Type[] { DashboardDataType };
        }
        Type dashboardDataType;
        /// <summary>
        /// Separates "not yet resolved" from "resolved to null", so an explicit null assignment
        /// stops the default lookup from ever running.
        /// </summary>
        bool isDashboardDataTypeInitialized;
        [Description("Specifies the dashboard data type used by the Dashboards Module.")]
        [TypeConverter(typeof(BusinessClassTypeConverter<IDashboardData>))]
        public Type DashboardDataType {
            get {
                if(!isDashboardDataTypeInitialized) {
                    isDashboardDataTypeInitialized = true;
                    dashboardDataType = FindDefaultDataType();
                }
                return dashboardDataType;
            }
            set {
                if(value != null) {
                    // A non-null type must implement `IDashboardData`; null is accepted and leaves
                    // the module without a data type.
                    Guard.TypeArgumentIs(typeof(IDashboardData), value, "DashboardDataType"); 
                }
                isDashboardDataTypeInitialized = true;
                dashboardDataType = value;
            }
        }

        bool generateNavigationItem = true;
        [Description("Specifies whether or not the Reports | Dashboards navigation item is created automatically.")]
        [DefaultValue(true)]
        public bool GenerateNavigationItem {
            get { return generateNavigationItem; }
            set { generateNavigationItem = value; }
        }

        private bool hideDirectDataSourceConnections = false;
        [DefaultValue(false)]
        [Description("Specifies if the Data Source Wizard allows setting direct Database connections.")]
        public bool HideDirectDataSourceConnections {
            get { return hideDirectDataSourceConnections; }
            set { hideDirectDataSourceConnections = value; }
        }

        public override void CustomizeTypesInfo(ITypesInfo typesInfo) {
            base.CustomizeTypesInfo(typesInfo);
            GetEnumCaptionOperator.Register();
            if(DashboardDataType != null) {
                ITypeInfo dashboardTypeInfo = typesInfo.FindTypeInfo(DashboardDataType);
                // Each attribute is added only when missing, so attributes declared on the data
                // class itself take precedence over these defaults.
                if(dashboardTypeInfo.FindAttribute<DisplayNameAttribute>() == null) {
                    dashboardTypeInfo.AddAttribute(new DisplayNameAttribute(DefaultDashboardDataCaption));
                }
                if(dashboardTypeInfo.FindAttribute<ImageNameAttribute>() == null) {
                    dashboardTypeInfo.AddAttribute(new ImageNameAttribute(DefaultDashboardDataImageName));
                }
                if(dashboardTypeInfo.FindAttribute<XafDefaultPropertyAttribute>() == null) {
                    dashboardTypeInfo.AddAttribute(new XafDefaultPropertyAttribute(DefaultDashboardDataProperty));
                }
            }
        }
        public override void AddGeneratorUpdaters(ModelNodesGeneratorUpdaters updaters) {
            base.AddGeneratorUpdaters(updaters);
            // All three generators get this module, so they can read its settings such as
            // `DashboardDataType` and `GenerateNavigationItem`.
            updaters.Add(new DashboardsClassNodesGenerator(this));
            updaters.Add(new DashboardsViewsNodesGenerator(this));
            updaters.Add(new DashboardsNavigationNodeGenerator(this));
        }
        public override void ExtendModelInterfaces(ModelInterfaceExtenders extenders) {
            base.ExtendModelInterfaces(extenders);
            extenders.Add<IModelClass, IModelClassDashboardsVisibility>();
        }
        public override IEnumerable<ModuleUpdater> GetModuleUpdaters(IObjectSpace objectSpace, Version versionFromDB) {
            // The module contributes no database updaters regardless of the stored version.
            return ModuleUpdater.EmptyModuleUpdaters;
        }
        void Application_LoggedOn(object sender, LogonEventArgs e) {
            // Unsubscribing first makes the handler run only on the first logon of this
            // application instance.
            Application.LoggedOn -= Application_LoggedOn;
            VisibleInDashboardsIndicator.SetInstance(new VisibleInDashboardsModelIndicator(Application.Model));
            // `Initialize` keeps an application that was stored earlier, so only the first one is
            // ever recorded there.
            DashboardsVisibleTypesProvider.Initialize(Application);
            DataProvider.ContextApplication = Application;
        }
        /// <summary>
        /// The first assembly and type pair is probed first, and the second only if that fails;
        /// when both are loadable the first wins. At design time a failed lookup returns null
        /// instead of throwing.
        /// </summary>
        Type FindDefaultDataType() {
            Type result;
            string dataClassAssemblyNameDevExpress = "DevExpress.Persistent.BaseImpl.v18.1";
            string dataClassTypeNameDevExpress = "DevExpress.Persistent.BaseImpl.DashboardData";
            string dataClassAssemblyNameDevExpressEF = "DevExpress.Persistent.BaseImpl.EF.v18.1";
            string dataClassTypeNameDevExpressEF = "DevExpress.Persistent.BaseImpl.EF.DashboardData";
            if(!AssemblyHelper.TryGetType(dataClassAssemblyNameDevExpress, dataClassTypeNameDevExpress, out result)) {
                AssemblyHelper.TryGetType(dataClassAssemblyNameDevExpressEF, dataClassTypeNameDevExpressEF, out result);
            }
            if(result == null && !DesignTimeTools.IsDesignMode) { 
                throw new Exception("Cannot find the DashboardData type.");
            }
            return result;
        }
        protected override IEnumerable<Type> GetDeclaredControllerTypes() {
            return new[] {
                typeof(DashboardNavigationController),
                typeof(NewDashboardController),
                typeof(HideDetailViewActionsController)
            };
        }
        protected override IEnumerable<Type> GetRegularTypes() {
            return new[] {
                typeof(IModelDashboardNavigationItem),
                typeof(ModelDashboardNavigationItemDomainLogic)
            };
        }
        public static Type FindDashboardDataType(XafApplication application) {
            DashboardsModule module = application.Modules.FindModule<DashboardsModule>();
            // Unlike `FindDashboardModule`, this throws when the module is not registered rather
            // than returning null.
            Guard.ArgumentNotNull(module, "DashboardsModule");
            return module.DashboardDataType;
        }
        public static DashboardsModule FindDashboardModule(ModuleList modules) {
            Guard.ArgumentNotNull(modules, "modules");
            DashboardsModule result = modules.FindModule<DashboardsModule>();
            return result;
        }
        /// <summary>
        /// Returns false and records a named reason on `controller.Active` when the module is
        /// absent or has no data type, so the calling controller is deactivated; returns true
        /// otherwise.
        /// </summary>
        public static bool ActivateDashboardController(Controller controller) {
            DashboardsModule dashboardsModule = FindDashboardModule(controller.Application.Modules);
            if(dashboardsModule == null) {
                controller.Active.SetItemValue("Application.Modules contains DashboardsModule", false);
                return false;
            }
            if(dashboardsModule.DashboardDataType == null) {
                controller.Active.SetItemValue("DashboardsModule.DashboardDataType is assigned", false);
                return false;
            }
            return true;
        }
        static string GetDashboardXml(Assembly assembly, string resourceName) {
            string xmlContent = null;
            using(Stream stream = assembly.GetManifestResourceStream(resourceName)) {
                if(stream != null) {
                    using(StreamReader reader = new StreamReader(stream)) {
                        xmlContent = reader.ReadToEnd();
                    }
                }
                else {
                    // Thrown when `resourceName` does not match a manifest resource in `assembly`;
                    // the name must be the full manifest resource name.
                    throw new Exception(SystemExceptionResourceLocalizer.GetExceptionMessage(ExceptionId.EmbeddedResourceStreamIsNotAvailable, resourceName));
                }
            }
            return xmlContent;
        }
        /// <summary>
        /// Looks up by `Title` first; a found object is returned unchanged, so its `Content` is not
        /// overwritten with `xml`. A new object gets `SynchronizeTitle` set to false so its title
        /// stays as given. Nothing is committed here; the caller must commit the object space.
        /// </summary>
        public static T AddDashboardData<T>(IObjectSpace objectSpace, string title, string xml) where T : IDashboardData {
            T data = objectSpace.FindObject<T>(new BinaryOperator("Title", title));
            if(data == null) {
                data = objectSpace.CreateObject<T>();
                data.Title = title;
                data.Content = xml;
                data.SynchronizeTitle = false;
            }
            return data;
        }
        public static T AddDashboardDataFromResources<T>(IObjectSpace objectSpace, string title, Assembly assembly, string embeddedResourceName) where T : IDashboardData {
            // The resource is read before the title lookup, so a missing resource throws even when
            // a dashboard with that title already exists.
            string xml = GetDashboardXml(assembly, embeddedResourceName);
            return AddDashboardData<T>(objectSpace, title, xml);
        }
    }
}
