// Example host, part for fragment 056 (run under Xvfb): a WinForms application with the dashboards module; a dashboard record shown in the viewer item, edited in the designer (the designer's save runs the module's save) and the data source wizard's pages.
using System;
using System.Collections;
using System.Linq;
using System.Windows.Forms;
using DevExpress.DashboardCommon;
using DevExpress.DashboardWin;
using DevExpress.DataAccess.UI.Wizard;
using DevExpress.DataAccess.Wizard.Views;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Dashboards;
using DevExpress.ExpressApp.Dashboards.Win;
using DevExpress.ExpressApp.Win;
using DevExpress.ExpressApp.Win.SystemModule;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Persistent.Base;
using DevExpress.XtraEditors;

namespace ExpressAppHost {
    /// <summary>
    /// A WinForms application that adds its object space provider over the static
    /// ExampleApplication.Layer, so a record committed in one of its object spaces can be fetched
    /// by key from another one later in Run.
    /// </summary>
    public class ExampleWinDashboardsApplication : WinApplication {
        public ExampleWinDashboardsApplication() {
            ApplicationName = "Express App Host (WinForms dashboards)";
            ObjectSpaceProviders.Add(new XPObjectSpaceProvider(ExampleApplication.Layer));
        }
        protected override void AddModules(ModuleList modules) {
            modules.Add(new SystemWindowsFormsModule());
            modules.Add(new ExampleModule());
            // DashboardRecord, which implements IDashboardData, is the class in which the
            // dashboards module stores dashboards, and AddDashboardData below creates records of
            // that class.
            modules.Add(new DashboardsModule { DashboardDataType = typeof(DashboardRecord) });
            modules.Add(new DashboardsWindowsFormsModule());
        }
    }
    static class DashboardsWinExample {
        /// <summary>
        /// Layout stored in the record: one object data source whose type is written as Contact's
        /// assembly-qualified name, and one grid item bound to that source through its component
        /// name dsContacts.
        /// </summary>
        static readonly string ContactsXml = "<Dashboard><Title Text=\"Contacts\" /><DataSources><ObjectDataSource ComponentName=\"dsContacts\" Name=\"Contacts\"><DataSource Type=\""
            + typeof(Contact).AssemblyQualifiedName + "\" /></ObjectDataSource></DataSources><Items><Grid ComponentName=\"grid1\" DataSource=\"dsContacts\" /></Items></Dashboard>";
        /// <summary>
        /// Runs the steps in order: setup and logon, storing a record, showing it in the viewer
        /// item, running the designer action, checking the stored record, then stepping through the
        /// data source wizard; viewSpace stays open until the end because the view and frame built
        /// on it are used by the later steps.
        /// </summary>
        public static void Run() {
            Console.WriteLine();
            Console.WriteLine("== 056 WinForms dashboards module");
            // Set before the application is created, so value managers made during Setup and Logon
            // are of the static kind.
            ValueManager.ValueManagerType = typeof(StaticValueManager<>);
            var application = new ExampleWinDashboardsApplication();
            application.Setup();
            application.Logon();
            foreach(ModuleBase module in application.Modules) Console.WriteLine("module     " + module.GetType().FullName);
            foreach(Type type in application.GetControllerTypes()) Console.WriteLine("controller " + type.FullName);

            object key;
            // The record is created and committed in a short-lived object space, and only its key
            // leaves the block; the viewer's object space loads the record again by that key.
            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                DashboardRecord record = DashboardsModule.AddDashboardData<DashboardRecord>(objectSpace, "Contacts overview", ContactsXml);
                objectSpace.CommitChanges();
                key = record.Oid;
            }
            IObjectSpace viewSpace = application.CreateObjectSpace();
            var shown = (DashboardRecord)viewSpace.GetObjectByKey(typeof(DashboardRecord), key);
            DetailView view = application.CreateDetailView(viewSpace, shown);
            Frame frame = application.CreateFrame();
            // As in the web part: the example shows the viewer's own actions, so 022's HideDetailViewActionsController is switched off here.
            frame.GetController<HideDetailViewActionsController>().Active["ExampleShowsViewerActions"] = false;
            frame.SetView(view);
            // Controls are created after SetView so the viewer item exists when GetItems runs;
            // Single throws if the view holds no viewer item or more than one.
            view.CreateControls();
            var item = view.GetItems<WinDashboardViewerViewItem>().Single();
            DashboardViewer viewer = item.Viewer;
            // LoadedData yields one entry per loaded data source, printed as its key and row
            // count, so ContactsXml gives a single entry for its one object data source.
            Console.WriteLine("Viewer item in " + view.Id + ": dashboard '" + viewer.Dashboard.Title.Text + "', print allowed = " + viewer.AllowPrintDashboard
                + ", rows per data source: " + string.Join(", ", viewer.LoadedData.Select(p => p.Key + " = " + p.Value.Count)));
            var export = frame.GetController<WinExportDashboardController>();
            Console.WriteLine("ExportDashboard active = " + export.ExportAction.Active.ResultValue + ", items: " + string.Join(", ", export.ExportAction.Items.Select(i => i.Caption + " (" + i.ImageName + ")")));
            Console.WriteLine("PrintDashboard active = " + frame.GetController<WinPrintDashboardController>().PrintAction.Active.ResultValue
                + ", system PrintingController active = " + frame.GetController<PrintingController>().Active.ResultValue);

            // Action: ShowDashboardDesigner. The host gives the designer form; when it is shown, the user renames the dashboard and saves.
            var edit = frame.GetController<WinEditDashboardController>();
            // The manager belongs to the show-designer controller, while the action run below
            // belongs to the edit controller; the handlers are attached to the manager before that
            // action runs.
            DashboardDesignerManager manager = frame.GetController<WinShowDashboardDesignerController>().DashboardDesignerManager;
            Console.WriteLine("Designer form style = " + manager.DesignerFormStyle + " (" + manager.DashboardDesignerCreator.GetType().Name + ")");
            manager.DashboardDesignerCreated += (s, e) => Console.WriteLine("Designer created; its wizard offers " + e.DashboardDesigner.DataSourceWizard.AvailableDataSourceTypes);
            // Supplies the designer form. The Shown handler queues its work with BeginInvoke so it
            // runs after the form is on screen; it renames the dashboard, prints SaveDashboard's
            // result as 'Save handled' and closes the form.
            manager.CreateCustomForm += (s, e) => {
                var designer = new DashboardDesigner { Dock = DockStyle.Fill };
                e.Form = new XtraForm { Text = "Dashboard Designer", Width = 800, Height = 600 };
                e.Form.Controls.Add(designer);
                e.Form.Shown += (fs, fe) => e.Form.BeginInvoke((Action)(() => {
                    designer.Dashboard.Title.Text = "Contacts by city";
                    Console.WriteLine("Designer shows '" + designer.Dashboard.Title.Text + "' with " + designer.LoadedData.Count + " data source(s); Save handled = " + designer.SaveDashboard());
                    e.Form.Close();
                }));
            };
            // Runs the action as a click would; the record is then read through a new object
            // space, so the printout shows what was stored rather than what the view holds.
            edit.ShowDesignerAction.DoExecute();
            using(IObjectSpace check = application.CreateObjectSpace()) {
                var saved = (DashboardRecord)check.GetObjectByKey(typeof(DashboardRecord), key);
                Console.WriteLine("Executed ShowDashboardDesigner: stored dashboard title '" + saved.LoadDashboard().Title.Text + "', record Title = '" + saved.Title + "'");
            }

            // The designer's data source wizard with the module's customization: its start page, the XAF kind, then the XAF class page.
            using(var designer = new DashboardDesigner()) {
                // A standalone designer gets the wizard customization from the same creator the
                // manager uses, so the module's wizard pages can be stepped through without
                // opening a designer form.
                designer.DataSourceWizardCustomization = manager.DashboardDesignerCreator.CreateDataSourceWizardCustomization();
                WizardCustomization<DashboardDataSourceModel> wizard = designer.CreateDataSourceWizard();
                // Resolve returns the page object for a page type; the casts require the start
                // page to be the XAF type-choice page and its next page the XAF class page, and
                // they throw otherwise.
                var typePage = (XafDashboardChooseDataSourceTypePage<DashboardDataSourceModel>)wizard.Resolve(wizard.StartPage);
                Console.WriteLine("Wizard start page " + Name(wizard.StartPage) + ", view " + typePage.View.GetType().Name + ", chosen kind '" + typePage.View.DataSourceType + "', next page " + Name(typePage.GetNextPageType()));
                var classPage = (ChooseXafTypePage<DashboardDataSourceModel>)wizard.Resolve(typePage.GetNextPageType());
                classPage.Begin();
                // Changed is subscribed after Begin, so only a change that comes from picking the
                // class sets the flag.
                bool changed = false;
                classPage.Changed += (s, e) => changed = true;
                Console.WriteLine("Class page: finish enabled before a class is picked = " + classPage.FinishEnabled + "; classes offered: "
                    + string.Join(", ", new DashboardDataTypeConverter().GetSourceCollection(null).Select(t => t.Name)));
                // Setting DataType on the view's wizard parameters acts as the user's pick; Commit
                // then carries it into wizard.Model, whose ObjectType and assembly are printed.
                classPage.View.WizardParameters.DataType = typeof(Contact);
                classPage.Commit();
                Console.WriteLine("Picked Contact: page changed = " + changed + ", finish enabled = " + classPage.FinishEnabled + ", model object type = " + wizard.Model.ObjectType
                    + ", assembly " + wizard.Model.Assembly.Assembly.GetName().Name);
            }
            viewSpace.Dispose();
            application.Dispose();
        }
        /// <summary>
        /// Formats a type for output: null gives "(none)", and a generic type loses its backtick
        /// suffix and lists its argument names, so the type page prints as
        /// XafDashboardChooseDataSourceTypePage&lt;DashboardDataSourceModel&gt;.
        /// </summary>
        static string Name(Type type) { return type == null ? "(none)" : type.IsGenericType ? type.Name.Substring(0, type.Name.IndexOf('`')) + "<" + string.Join(",", type.GetGenericArguments().Select(a => a.Name)) + ">" : type.Name; }
    }
}
