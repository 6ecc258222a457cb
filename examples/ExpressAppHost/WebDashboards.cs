// Example host, part for fragment 012: a web application with the ASP.NET dashboards module; a dashboard record shown in the viewer item, exported as XML and saved from the designer.
using System;
using System.IO;
using System.Linq;
using System.Threading;
using System.Web;
using System.Xml.Linq;
using DevExpress.DashboardWeb;
using DevExpress.DashboardWeb.Localization;
using DevExpress.DashboardWeb.Native;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Dashboards;
using DevExpress.ExpressApp.Dashboards.Web;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Persistent.Base;
using DevExpress.Utils.Localization;

namespace ExpressAppHost {
    /// <summary>The web application with the example's module, the dashboards module and its ASP.NET part.</summary>
    public class ExampleWebDashboardsApplication : WebApplication {
        /// <summary>
        /// Registers a single XPO object space provider over ExampleApplication's shared object
        /// layer. Data committed through one object space of this application can then be read back
        /// by key from any later one, which the save check at the end of Run depends on.
        /// </summary>
        public ExampleWebDashboardsApplication() {
            ApplicationName = "Express App Host (web dashboards)";
            ObjectSpaceProviders.Add(new XPObjectSpaceProvider(ExampleApplication.Layer));
        }
        /// <summary>
        /// Adds the example module, then the dashboards module with DashboardRecord as the type
        /// that stores dashboards, then the ASP.NET dashboards module. The viewer item, controllers
        /// and data source storage that Run inspects come from these.
        /// </summary>
        protected override void AddModules(ModuleList modules) {
            modules.Add(new ExampleModule());
            modules.Add(new DashboardsModule { DashboardDataType = typeof(DashboardRecord) });
            modules.Add(new DashboardsAspNetModule());
        }
    }
    static class WebDashboardsExample {
        /// <summary>
        /// A dashboard with a hidden title, one integer parameter and one card. It becomes the
        /// record's content and is parsed again further down as the starting point of the designer
        /// save.
        /// </summary>
        const string SalesXml = "<Dashboard><Title Text=\"Sales\" Visible=\"false\" /><Parameters><Parameter Name=\"Year\" Type=\"System.Int32\" Value=\"2026\" /></Parameters><Items><Card ComponentName=\"card1\" /></Items></Dashboard>";
        /// <summary>
        /// The steps run in a set order. First setup and logon, then the module and localizer
        /// printout, then a record created and committed in its own object space. After that come
        /// the viewer frame, an XML export inside a fabricated HTTP context, and a save from the
        /// designer popup. Last, a fresh object space reads the record again.
        /// </summary>
        public static void Run() {
            Console.WriteLine();
            Console.WriteLine("== 012 web dashboards module");
            var application = new ExampleWebDashboardsApplication();
            // The data service part above left the process-wide values in WCF contexts; this host keeps them in the process again (which also
            // clears what earlier example applications left there, such as the dashboards' visible-types provider's application).
            ValueManager.ValueManagerType = typeof(StaticValueManager<>);
            // Setup runs after the value manager switch above, so values stored during setup go
            // into the per-process store.
            application.Setup();
            application.Logon();
            foreach(ModuleBase module in application.Modules) Console.WriteLine("module     " + module.GetType().FullName);
            foreach(Type type in application.GetControllerTypes()) Console.WriteLine("controller " + type.FullName);
            // FindModule returns the instance added in AddModules. Contact's data source is looked
            // up by the type's full name, the same kind of id that GetDataSourcesID lists.
            var aspNetModule = application.Modules.FindModule<DashboardsAspNetModule>();
            Console.WriteLine("DesignerDisplayMode = " + aspNetModule.DesignerDisplayMode + "; data sources offered: "
                + string.Join(", ", aspNetModule.DataSourceStorage.GetDataSourcesID()));
            Console.WriteLine("Data source " + typeof(Contact).FullName + ": " + aspNetModule.DataSourceStorage.GetDataSource(typeof(Contact).FullName).Root);
            Console.WriteLine("Localizer types: " + string.Join(", ", aspNetModule.GetXafResourceLocalizerTypes().Select(t => t.Name)));
            // The printed comparison shows whether Setup with the application model made this
            // instance the active localizer for DashboardWebStringId.
            var localizer = new WebDashboardControlLocalizer();
            localizer.Setup(application.Model);
            Console.WriteLine("WebDashboardControlLocalizer: active = " + (XtraLocalizer<DashboardWebStringId>.Active == localizer) + ", ButtonOK = '"
                + localizer.GetLocalizedString(DashboardWebStringId.ButtonOK) + "', XML items: " + localizer.GetXmlResources().DocumentElement.ChildNodes.Count);

            // Only the key survives the using block, because the object space that created the
            // record is disposed there. Later object spaces reload the record by this key.
            object recordKey;
            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                DashboardRecord record = DashboardsModule.AddDashboardData<DashboardRecord>(objectSpace, "Regional sales", SalesXml);
                // Without this commit, the viewer's object space would find no record for the key.
                objectSpace.CommitChanges();
                recordKey = record.Oid;
            }

            // The viewer: the module adds the dashboard viewer item to the detail view with the viewer's id.
            IObjectSpace viewerSpace = application.CreateObjectSpace();
            // This object space stays open until the end of Run, because the detail view, frame
            // and controllers built on it keep being used. It is disposed just before the
            // application.
            var viewRecord = (DashboardRecord)viewerSpace.GetObjectByKey(typeof(DashboardRecord), recordKey);
            DetailView viewer = application.CreateDetailView(viewerSpace, DashboardsModule.DashboardDetailViewName, true, viewRecord);
            // Setting an Active reason to false deactivates the controller in this frame until
            // that same reason is set back to true.
            Frame frame = application.CreateFrame();
            // The example shows the viewer's own actions, so 022's HideDetailViewActionsController (which hides the other controllers' actions in a
            // dashboard's detail view) is switched off in this frame.
            frame.GetController<HideDetailViewActionsController>().Active["ExampleShowsViewerActions"] = false;
            // Controllers are attached by SetView. CreateControls then builds the viewer item's
            // ASPxDashboard, which DashboardControl returns below.
            frame.SetView(viewer);
            viewer.CreateControls();
            var item = (WebDashboardViewerViewItem)viewer.FindItem(DashboardsModule.DashboardViewItemId);
            ASPxDashboard control = item.DashboardControl;
            Console.WriteLine("Viewer item control " + control.GetType().Name + ": DashboardId = '" + control.DashboardId + "', WorkingMode = " + control.WorkingMode
                + ", cpTitleVisible = " + control.JSProperties["cpTitleVisible"] + ", has parameters = " + item.HasDashboardParameters
                + ", fill service = " + control.ServiceContainer.GetService(typeof(DevExpress.DashboardCommon.IObjectDataSourceCustomFillService)).GetType().Name);
            // A BoolList's ResultValue is true only when every one of its reasons is true, so each
            // printed flag reflects all the reasons set on that action.
            var actions = frame.GetController<WebDashboardActionsController>();
            Console.WriteLine("WebDashboardActionsController active = " + actions.Active.ResultValue + "; ExportDashboard active = " + actions.ExportDashboardAction.Active.ResultValue
                + ", SetDashboardParameters active = " + actions.DashboardParametersAction.Active.ResultValue
                + ", separate tab active = " + actions.ShowDashboardInSeparateTabAction.Active.ResultValue);
            // One choice item per export target. Each line shows either that the item needs a
            // postback or the client script it runs instead.
            foreach(ChoiceActionItem exportItem in actions.ExportDashboardAction.Items) {
                Console.WriteLine(string.Format("  export item {0,-11} image {1,-20} {2}", "'" + exportItem.Caption + "'", exportItem.ImageName,
                    exportItem.IsPostBackRequired() ? "(posts back)" : "client: " + exportItem.GetClientScript()));
            }
            var edit = frame.GetController<WebEditDashboardController>();
            Console.WriteLine("WebEditDashboardController: view AllowEdit = " + viewer.AllowEdit.ResultValue + ", ShowDashboardDesigner enabled = " + edit.ShowDesignerAction.Enabled.ResultValue);

            // Action: export the dashboard as an XML file (the one target served by the server).
            var body = new StringWriter();
            // The response writes into body, so whatever the export action sends can be printed
            // afterwards.
            HttpContext.Current = new HttpContext(new HttpRequest("Default.aspx", "http://localhost/Default.aspx", ""), new HttpResponse(body));
            try {
                actions.ExportDashboardAction.DoExecute(actions.ExportDashboardAction.Items.First(i => Equals(i.Data, DashboardExportTarget.XML)));
            }
            catch(ThreadAbortException) {
                // If the export ends the response, the thread abort that follows is cancelled here
                // so Run can continue.
                Thread.ResetAbort();
            }
            HttpResponse response = HttpContext.Current.Response;
            Console.WriteLine("Executed ExportDashboard / XML: " + response.ContentType + ", body " + body.ToString().Length + " chars: " + body);
            // Clearing the context stops the fabricated request from being seen by later code on
            // this thread.
            HttpContext.Current = null;

            // Action: the designer in a popup; saving there stores the new XML in the record (and its title).
            CustomizePopupWindowParamsEventArgs popup = edit.ShowDesignerAction.GetPopupWindowParams();
            // GetPopupWindowParams builds the designer's detail view without showing it. Its
            // controls are created by hand so that the viewer item and its ASPxDashboard exist.
            var designerView = (DetailView)popup.View;
            designerView.CreateControls();
            var designerItem = (WebDashboardViewerViewItem)designerView.FindItem(DashboardsModule.DashboardViewItemId);
            Console.WriteLine("Executed ShowDashboardDesigner: popup '" + designerView.Caption + "' in " + designerView.ViewEditMode + " mode, dialog "
                + popup.DialogController.GetType().Name + " (accept '" + popup.DialogController.AcceptAction.Caption + "' runs " + popup.DialogController.AcceptAction.GetClientScript()
                + ", cancel active = " + popup.DialogController.CancelAction.Active.ResultValue + "), control WorkingMode = " + designerItem.DashboardControl.WorkingMode);
            // The changed document differs from SalesXml only in the Title's Text attribute, set
            // to 'Sales by region', which the check below reads back.
            XDocument changed = XDocument.Parse(SalesXml);
            changed.Root.Element("Title").SetAttributeValue("Text", "Sales by region");
            ((IEventStorageProvider)designerItem.DashboardControl).RaiseDashboardSaving(new DashboardSavingWebEventArgs(designerItem.DashboardControl.DashboardId, changed));
            // A fresh object space loads the record by key, so the printout reflects what the save
            // stored rather than an object cached in viewerSpace.
            using(IObjectSpace check = application.CreateObjectSpace()) {
                var saved = (DashboardRecord)check.GetObjectByKey(typeof(DashboardRecord), recordKey);
                Console.WriteLine("Designer saved: record content has title '" + saved.LoadDashboard().Title.Text + "', record Title = '" + saved.Title + "'");
            }
            // The viewer's object space is disposed before the application that created it.
            viewerSpace.Dispose();
            application.Dispose();
        }
    }
}
