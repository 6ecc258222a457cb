/*
 * Adds a web dashboard module to the application: it registers the dashboard controllers and a
 * localizer, and watches every detail view the application creates. For the view with id
 * "DashboardViewer_DetailView" it builds a WebDashboardViewerViewItem, passes it the view's object
 * space and the application through Setup, and adds it to the view. The view item creates an
 * XafDashboardDesigner control whose working mode, dashboard id and data service depend on the
 * view's edit mode and on whether the current IDashboardData object may be read. The control's
 * adding, loading and saving events then read and write the dashboard XML through that same
 * object. Setup has to run before the control is created, because CreateControlCore uses the
 * storage and the hide flag that Setup stores.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Text;
using System.Web;
using System.Web.UI.WebControls;
using DevExpress.ExpressApp.Editors;
using DevExpress.DashboardCommon;
using DevExpress.DashboardWeb;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Utils;
using DevExpress.Persistent.Base;
using DevExpress.Utils;
using DevExpress.Web;
using System.Drawing;

namespace DevExpress.ExpressApp.Dashboards.Web {
    [ToolboxTabName("DX.18.1: XAF Modules")]
    [ToolboxItemFilter("Xaf.Platform.Web")]
    [Description("Uses the DevExpress Dashboards suite to display dashboards in ASP.NET XAF applications.")]
    [DXToolboxItem(true),
     ToolboxBitmap(typeof(DashboardsAspNetModule), "Resources.Toolbox_Module_Dashboards_Web.ico")]
    public sealed class DashboardsAspNetModule : ModuleBase {
        /// <summary>
        /// Stays null until the DataSourceStorage getter first runs.
        /// </summary>
        DataSourceStorage dataSourceStorage;
        DesignerDisplayMode designerDisplayMode;
        [DefaultValue(DesignerDisplayMode.Popup),
        Description("Specifies if the dashboard designer is displayed in a popup window within the current browser tab, or in a separate tab.")]
        public DesignerDisplayMode DesignerDisplayMode {
            get { return designerDisplayMode; }
            set { designerDisplayMode = value; }
        }
        [Browsable(false)]
        public DataSourceStorage DataSourceStorage {
            get {
                // The first read creates the storage and later reads return the same instance, so
                // every viewer item that is set up against this module shares it.
                if (dataSourceStorage == null) {
                    dataSourceStorage = new DataSourceStorage();
                }
                return dataSourceStorage;
            }
        }
        protected override IEnumerable<Type> GetDeclaredExportedTypes() {
            return Type.EmptyTypes;
        }
        protected override IEnumerable<Type> GetDeclaredControllerTypes() {
            return new Type[] {
                typeof(WebEditDashboardController),
                typeof(WebDashboardWindowController),
                typeof(WebDashboardActionsController),
                typeof(WebDashboardDesignerPopupController),
                typeof(WebNewDashboardController),
                typeof(WebDashboardSeparateTabController),
                typeof(WebDashboardDialogController)
            };
        }
        protected override IEnumerable<Type> GetRegularTypes() {
            return null;
        }
        public override ICollection<Type> GetXafResourceLocalizerTypes() {
            ICollection<Type> resourceLocalizers = new List<Type>();
            resourceLocalizers.Add(typeof(WebDashboardControlLocalizer));
            return resourceLocalizers;
        }
        public override void Setup(XafApplication application) {
            base.Setup(application);
            // Every detail view the application creates passes through this handler, but only one
            // view id is acted on.
            application.DetailViewCreated += Application_DetailViewCreated;
        }
        private void Application_DetailViewCreated(object sender, DetailViewCreatedEventArgs e) {
            // The item gets the id "DashboardViewer" and no object type. Setup is called before
            // AddItem so the storage and flags are ready when the control is built.
            if(e.View.Id == "DashboardViewer_DetailView") {
                WebDashboardViewerViewItem viewItem = new WebDashboardViewerViewItem("DashboardViewer", null);
                viewItem.Setup(e.View.ObjectSpace, Application);
                ((CompositeView)e.View).AddItem(viewItem);
            }
        }
    }
    public enum DashboardExportTarget {
        Pdf,
        Image,
        XML,
        Excel
    }

    public class WebDashboardViewerViewItem : ViewItem, IComplexViewItem {
        /// <summary>
        /// A new GUID for each item instance, used as the key when the BeforeRender script is
        /// attached.
        /// </summary>
        readonly string hideCreateDataSourceScriptKey = Guid.NewGuid().ToString();

        /// <summary>
        /// Client script that removes the 'data-source-wizard' extension before render. It is
        /// attached only when direct data source connections are to be hidden.
        /// </summary>
        protected const string hideCreateDataSourceScript = "function onBeforeRender(s, e) { "
                                                            + "s.getDashboardControl().unregisterExtension('data-source-wizard');"
                                                            + " }";

        DevExpress.ExpressApp.IObjectSpace objectSpace;
        IDataSourceStorage dataSourceStorage;
        /// <summary>
        /// True when the loaded dashboard has at least one parameter. It is reset to false when
        /// there is no readable dashboard object.
        /// </summary>
        bool hasDashboardParameters;
        bool hideDirectDataSourceConnections;

        public WebDashboardViewerViewItem(string id, Type objectType) : base(objectType, id) {
        }

        public DevExpress.DashboardWeb.ASPxDashboard DashboardControl { 
            get { return (ASPxDashboard)Control; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public DevExpress.DashboardWeb.ASPxDashboard DashboardDesigner { 
            get { return (ASPxDashboard)Control; }
        }
       
        public bool IsDashboardExportAllowed {
            get {
                // Before the control exists, export is reported as not allowed.
                if(Control == null) {
                    return false;
                }
                return DashboardControl.AllowExportDashboard;
            }
        }
        public bool HasDashboardParameters {
            get { return hasDashboardParameters; }
        }

        protected override void OnCurrentObjectChanged() {
            base.OnCurrentObjectChanged();
            // Keeps the existing control's dashboard id in step with the new current object.
            AssignDashboardId();
        }

        void AssignDashboardId() {
            IDashboardData itemToView = View.CurrentObject as IDashboardData;
            if(DashboardControl != null) {
                // The read right is checked for the view's type and this object. A failed check,
                // or a current object that is not IDashboardData, clears the id so no dashboard is
                // shown.
                if(itemToView != null && DataManipulationRight.CanRead(View.ObjectTypeInfo.Type, null, 
                    itemToView, null, View.ObjectSpace)) {
                    DashboardControl.DashboardId = itemToView.Title;
                    // The whole dashboard is loaded only to count its parameters.
                    DevExpress.DashboardCommon.Dashboard dashboard = itemToView.LoadDashboard();
                    hasDashboardParameters = dashboard.Parameters.Count > 0;
                }
                else {
                    DashboardControl.DashboardId = null;
                    hasDashboardParameters = false;
                }
            }
        }
        /// <summary>
        /// Starts as a viewer with opening, creating and URL state turned off, and becomes a
        /// designer only for a readable object in an edit-mode view. For example, an edit-mode view
        /// on an object whose Title is null gives designer mode, an empty dashboard id, creation
        /// allowed and cpCreatingNewDashboard "true" sent to the client.
        /// </summary>
        protected override object CreateControlCore() {
            ASPxDashboard content = new XafDashboardDesigner();
            content.Width = Unit.Percentage(100);
            content.AllowOpenDashboard = false;
            content.AllowCreateNewDashboard = false;
            content.IncludeDashboardIdToUrl = false;
            content.IncludeDashboardStateToUrl = false;
            content.WorkingMode = WorkingMode.Viewer;
            IDashboardData itemToView = View.CurrentObject as IDashboardData;
            string dashboardId = null;
            Boolean isEditMode = ((DetailView)View).ViewEditMode == ViewEditMode.Edit;
            if(itemToView != null && DataManipulationRight.CanRead(View.ObjectTypeInfo.Type, null, 
                itemToView, null, View.ObjectSpace)) {
                DevExpress.DashboardCommon.Dashboard dashboard = itemToView.LoadDashboard();
                hasDashboardParameters = dashboard.Parameters.Count > 0;
                dashboardId = itemToView.Title;
                if(isEditMode) {
                    content.WorkingMode = WorkingMode.Designer; 
                    // A null Title is treated as a dashboard that has not been saved yet.
                    bool isNew = itemToView.Title == null;
                    if(isNew) {
                        dashboardId = String.Empty;
                        content.AllowCreateNewDashboard = true;
                        content.JSProperties.Add("cpCreatingNewDashboard", "true");
                    }
                }
                // Passes the dashboard title's visibility to the client as cpTitleVisible.
                content.JSProperties.Add("cpTitleVisible", dashboard.Title.Visible);
            }
            // This branch runs even when itemToView is null or unreadable. Edit mode attaches the
            // designer data service, and any other mode attaches the view service.
            if(isEditMode) {
                DevExpress.ExpressApp.Dashboards.DashboardsModule.DataProvider.AttachService(content.ServiceContainer, itemToView);
            }
            else {
                DevExpress.ExpressApp.Dashboards.DashboardsModule.DataProvider.AttachViewService(content.ServiceContainer, itemToView);
            }
            // The storage field holds whatever Setup stored, and is null if Setup was not called.
            content.SetDataSourceStorage(dataSourceStorage);
            if(hideDirectDataSourceConnections) {
                ClientSideEventsHelper.AssignClientHandlerSafe(content, "BeforeRender", hideCreateDataSourceScript, hideCreateDataSourceScriptKey);
            }
            // Client script reaches the control through this fixed name.
            content.ClientInstanceName = "webDashboardDesigner";
            content.DashboardId = dashboardId;
            content.DashboardAdding += Control_DashboardAdding;
            content.DashboardLoading += Control_DashboardLoading;
            content.DashboardSaving += Control_DashboardSaving;
            return content;
        }
        /// <summary>
        /// Saves the new dashboard's XML with its name and SynchronizeTitle set, then uses that
        /// name as the dashboard id. Handled stops the control's own handling.
        /// </summary>
        protected void Control_DashboardAdding(object sender, DevExpress.DashboardWeb.DashboardAddingWebEventArgs e) {
            IDashboardData itemToView = View.CurrentObject as IDashboardData;
            itemToView.SynchronizeTitle = true;
            itemToView.SaveDocument(e.DashboardXml, e.DashboardName);
            e.DashboardId = e.DashboardName;
            e.Handled = true;
        }
        protected void Control_DashboardSaving(object sender, DevExpress.DashboardWeb.DashboardSavingWebEventArgs e) {
            IDashboardData itemToView = View.CurrentObject as IDashboardData;
            itemToView.SaveDocument(e.DashboardXml);
            // Commits the object space given to Setup, so the saved document is persisted right
            // away.
            objectSpace.CommitChanges();
            e.Handled = true;
        }
        protected void Control_DashboardLoading(object sender, DevExpress.DashboardWeb.DashboardLoadingWebEventArgs e) {
            // If the current object is not IDashboardData, no XML is supplied.
            IDashboardData itemToView = View.CurrentObject as IDashboardData;
            if(itemToView != null) {
                e.DashboardXml = itemToView.LoadDocument();
            }
        }
       
        /// <summary>
        /// Returns the shared storage of the registered DashboardsAspNetModule. Subclasses can
        /// override it to supply another storage.
        /// </summary>
        protected virtual DataSourceStorage GetDataSourceStorage(XafApplication application) {
            DashboardsAspNetModule module = application.Modules.FindModule<DashboardsAspNetModule>();
            return module.DataSourceStorage;
        }
        /// <summary>
        /// Reads the hide setting from the registered DashboardsModule. Subclasses can override it.
        /// </summary>
        protected virtual bool ShouldHideDirectDataSourceConnections(XafApplication application) {
            DashboardsModule module = application.Modules.FindModule<DashboardsModule>();
            return module.HideDirectDataSourceConnections;
        }
        /// <summary>
        /// Stores the storage, the hide flag and the object space that the control creation and
        /// save handler depend on.
        /// </summary>
        public void Setup(IObjectSpace objectSpace, XafApplication application) {
            this.dataSourceStorage = GetDataSourceStorage(application);
            this.hideDirectDataSourceConnections = ShouldHideDirectDataSourceConnections(application);
            this.objectSpace = objectSpace;
        }
    }
    
    [DXToolboxItem(false)]
    [DesignTimeVisible(false)]
    public class XafDashboardDesigner : ASPxDashboard {
        protected override void GetCreateClientObjectPropertiesScript(StringBuilder scriptContainer, string localVarName, string clientName) {
            base.GetCreateClientObjectPropertiesScript(scriptContainer, localVarName, clientName);
            // The emitted script attaches the client function xafInitDashboardDesigner to the
            // control's Init event, so that function has to exist on the page.
            scriptContainer.Append(String.Format("{0}.Init.AddHandler(xafInitDashboardDesigner);", localVarName));
        }
        protected override string GetUniqueID() {
            // For example, DashboardId "Sales" with user id 5 gives "5_Sales_XAF", and "Sales_XAF"
            // when there is no security instance or no user id.
            string result = DashboardId + "_XAF";
            if(SecuritySystem.Instance != null && SecuritySystem.Instance.UserId != null) {
                result = SecuritySystem.Instance.UserId.ToString() + "_" + result;
            }
            return result;
        }
        /// <summary>
        /// Replaces the base behaviour by logging the server's last error through Tracer. Nothing
        /// is logged when there is no HttpContext or no last error.
        /// </summary>
        protected override void RaiseCallbackError() {
            HttpContext context = HttpContext.Current;
            Exception lastError = context != null ? context.Server.GetLastError() : null;
            if(lastError != null) {
                DevExpress.Persistent.Base.Tracing.Tracer.LogError(lastError);
            }
        }
    }
    /// <summary>
    /// Values for the module's DesignerDisplayMode property, whose declared default is Popup.
    /// </summary>
    public enum DesignerDisplayMode {
        Popup,
        NewTab
    }
}
