// Stand-in for the WinForms dashboard host: the viewer and designer controls (they keep, show, print and save the dashboard model and ask their fill service for the object data sources' rows), their bars and ribbon, and the localizer.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Linq;
using System.Resources;
using System.Windows.Forms;
using DevExpress.DashboardCommon;
using DevExpress.DashboardWin.Bars;
using DevExpress.DashboardWin.ServiceModel;
using DevExpress.DataAccess.UI.Wizard;
using DevExpress.Utils.Localization;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraEditors;

namespace DevExpress.DashboardWin {
    /// <summary>
    /// Imitates the dashboard viewer and designer with plain WinForms controls. Setting Dashboard
    /// on the viewer refills LoadedData through the fill service found in ServiceContainer under
    /// IObjectDataSourceCustomFillService, then raises DashboardChanged; export and print work from
    /// that control and data. The designer adds a bar or ribbon menu whose Save, Save As and New
    /// buttons call SaveDashboard or replace Dashboard. It also builds the data source wizard from
    /// its own registrations before the customization changes them.
    /// </summary>
    public enum DashboardSaveCommand { Save, SaveAs }
    public class DashboardSavingEventArgs : EventArgs {
        public DashboardSavingEventArgs(Dashboard dashboard, DashboardSaveCommand command) { Dashboard = dashboard; Command = command; }
        public Dashboard Dashboard { get; private set; }
        public DashboardSaveCommand Command { get; private set; }
        /// <summary>A handler saved the dashboard itself.</summary>
        public bool Handled { get; set; }
        public bool Saved { get; set; }
    }
    public delegate void DashboardSavingEventHandler(object sender, DashboardSavingEventArgs e);
    [Flags]
    public enum DashboardDesignerDataSourceType { Sql = 1, Olap = 2, Object = 4, Excel = 8, EF = 16, Extract = 32, Federation = 64, All = Sql | Olap | Object | Excel | Extract | Federation }
    /// <summary>Which kinds of data source the designer's wizard offers.</summary>
    public class DashboardDesignerDataSourceWizardSettings {
        public DashboardDesignerDataSourceWizardSettings() { AvailableDataSourceTypes = DashboardDesignerDataSourceType.All; }
        public DashboardDesignerDataSourceType AvailableDataSourceTypes { get; set; }
    }
    public class DashboardDataSourceOptions {
        public DevExpress.DataAccess.DocumentLoadingBehavior ObjectDataSourceLoadingBehavior { get; set; }
    }
    /// <summary>Shows a dashboard: its title, and for each object data source the rows its fill service gives.</summary>
    public class DashboardViewer : XtraUserControl {
        readonly ServiceContainer serviceContainer = new ServiceContainer();
        readonly Label title = new Label { Dock = DockStyle.Top, Height = 28, Font = new Font(FontFamily.GenericSansSerif, 12f, FontStyle.Bold) };
        readonly ListBox items = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false };
        readonly Dictionary<string, IList> loadedData = new Dictionary<string, IList>();
        Dashboard dashboard;
        public DashboardViewer() {
            DataSourceOptions = new DashboardDataSourceOptions();
            AllowPrintDashboard = true;
            Controls.Add(items);
            Controls.Add(title);
        }
        public IServiceContainer ServiceContainer { get { return serviceContainer; } }
        public DashboardDataSourceOptions DataSourceOptions { get; private set; }
        public bool AllowPrintDashboard { get; set; }
        public event EventHandler DashboardChanged;
        public Dashboard Dashboard {
            get { return dashboard; }
            set {
                dashboard = value;
                ReloadData();
                if(DashboardChanged != null) DashboardChanged(this, EventArgs.Empty);
            }
        }
        /// <summary>The rows of each object data source (by name), as the fill service gave them.</summary>
        public IDictionary<string, IList> LoadedData { get { return loadedData; } }
        /// <summary>Asks the fill service for the rows of each object data source and shows the dashboard.</summary>
        public void ReloadData() {
            loadedData.Clear();
            items.Items.Clear();
            title.Text = dashboard == null ? "" : (dashboard.Title.Visible ? dashboard.Title.Text : "");
            if(dashboard == null) return;
            var fillService = serviceContainer.GetService(typeof(IObjectDataSourceCustomFillService)) as DevExpress.DataAccess.Native.Dashboard.DashboardObjectDataSourceFillServiceBase;
            foreach(IDashboardDataSource dataSource in dashboard.DataSources) {
                var objectSource = dataSource as DashboardObjectDataSource;
                // Only object data sources get rows, and only from the fill service; every other
                // kind gets an empty list, whereas the real viewer loads SQL, Excel and other
                // sources itself.
                IList rows = objectSource != null && fillService != null ? fillService.GetData(objectSource) : new object[0];
                loadedData[dataSource.Name ?? dataSource.ComponentName ?? ""] = rows;
                items.Items.Add(string.Format("{0}: {1} row(s)", dataSource.Name, rows.Count));
            }
        }
        /// <summary>Asks for a file and exports the dashboard: PDF and images as a picture of the viewer, Excel as the rows of the data sources (CSV).</summary>
        public void ShowExportForm(DashboardExportFormat format) {
            using(var dialog = new SaveFileDialog { Filter = format == DashboardExportFormat.Excel ? "CSV (*.csv)|*.csv" : format == DashboardExportFormat.Image ? "PNG (*.png)|*.png" : "PDF (*.pdf)|*.pdf" }) {
                if(dialog.ShowDialog(FindForm()) != DialogResult.OK) return;
                Export(format, dialog.FileName);
            }
        }
        public void Export(DashboardExportFormat format, string fileName) {
            if(format == DashboardExportFormat.Excel) {
                var lines = new List<string>();
                foreach(var pair in loadedData) foreach(object row in pair.Value) lines.Add(pair.Key + ";" + row);
                System.IO.File.WriteAllLines(fileName, lines);
                return;
            }
            // Image and PDF both save a PNG picture of the viewer here, so a PDF export gives no
            // PDF document, unlike the real viewer.
            using(var bitmap = new Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))) {
                DrawToBitmap(bitmap, new Rectangle(Point.Empty, bitmap.Size));
                bitmap.Save(fileName, System.Drawing.Imaging.ImageFormat.Png);
            }
        }
        public void ShowPrintPreview() { ShowRibbonPrintPreview(); }
        public void ShowRibbonPrintPreview() {
            if(!AllowPrintDashboard) return;
            var link = new DevExpress.XtraPrinting.PrintableComponentLink(new DevExpress.XtraPrinting.PrintingSystem()) { Component = this };
            link.ShowRibbonPreview(null);
        }
    }
    /// <summary>Edits a dashboard: the viewer with a menu (bars or ribbon) and the data source wizard; saving goes through DashboardSaving.</summary>
    public class DashboardDesigner : DashboardViewer {
        public DashboardDesigner() { DataSourceWizard = new DashboardDesignerDataSourceWizardSettings(); }
        public DashboardDesignerDataSourceWizardSettings DataSourceWizard { get; private set; }
        public IDashboardDataSourceWizardCustomization DataSourceWizardCustomization { get; set; }
        public event DashboardSavingEventHandler DashboardSaving;
        /// <summary>The menu made by CreateBars (a BarManager) or CreateRibbon (a RibbonControl).</summary>
        public object MenuManager { get; private set; }
        /// <summary>Raises DashboardSaving; true when a handler saved the dashboard.</summary>
        public bool SaveDashboard(DashboardSaveCommand command = DashboardSaveCommand.Save) {
            var e = new DashboardSavingEventArgs(Dashboard, command);
            if(DashboardSaving != null) DashboardSaving(this, e);
            // With no handler, or one that sets neither flag, nothing is written and false comes
            // back; the real designer saves the file itself when the event is not handled.
            return e.Handled || e.Saved;
        }
        static BarItem[] CreateItems() {
            return new BarItem[] { new FileNewBarItem(), new FileOpenBarItem(), new FileSaveBarItem(), new FileSaveAsBarItem(), new UndoBarItem(), new RedoBarItem(), new DashboardSkinsBarItem() };
        }
        /// <summary>
        /// Only New, Save and Save As get click handlers; Open, Undo, Redo and Skins do nothing
        /// here, unlike the real designer's commands.
        /// </summary>
        void Wire(BarItem item) {
            if(item is FileSaveBarItem) item.ItemClick += (s, e) => SaveDashboard(DashboardSaveCommand.Save);
            if(item is FileSaveAsBarItem) item.ItemClick += (s, e) => SaveDashboard(DashboardSaveCommand.SaveAs);
            if(item is FileNewBarItem) item.ItemClick += (s, e) => Dashboard = new Dashboard();
        }
        public BarManager CreateBars() {
            var manager = new BarManager { Form = this };
            var bar = new Bar { BarName = "Dashboard", Text = "Dashboard" };
            foreach(BarItem item in CreateItems()) { Wire(item); manager.Items.Add(item); bar.ItemLinks.Add(item); }
            manager.Bars.Add(bar);
            MenuManager = manager;
            return manager;
        }
        public RibbonControl CreateRibbon() {
            var ribbon = new RibbonControl();
            var page = new RibbonPage("Home");
            var group = new RibbonPageGroup("File");
            foreach(BarItem item in CreateItems()) { Wire(item); ribbon.Items.Add(item); group.ItemLinks.Add(item); }
            page.Groups.Add(group);
            ribbon.Pages.Add(page);
            if(Parent != null) Parent.Controls.Add(ribbon);
            MenuManager = ribbon;
            return ribbon;
        }
        /// <summary>The wizard of a new data source after the customization's changes: its model, start page and registrations.</summary>
        public WizardCustomization<DashboardDataSourceModel> CreateDataSourceWizard() {
            var customization = new WizardCustomization<DashboardDataSourceModel>(new DashboardDataSourceModel());
            customization.RegisterInstance<DevExpress.DataAccess.Wizard.IWizardRunnerContext>(new DesignerWizardRunnerContext(this));
            customization.RegisterInstance<DevExpress.DataAccess.Wizard.Services.IConnectionStorageService>(new DesignerConnectionStorageService());
            customization.RegisterInstance<DevExpress.Entity.ProjectModel.ISolutionTypesProvider>(new EntryAssemblyTypesProvider());
            if(DataSourceWizardCustomization != null) DataSourceWizardCustomization.CustomizeDataSourceWizard(customization);
            return customization;
        }
        /// <summary>Shows the wizard's start page in a dialog (when a page and its view can be made).</summary>
        public void ShowDataSourceWizard() {
            WizardCustomization<DashboardDataSourceModel> wizard = CreateDataSourceWizard();
            object page = wizard.StartPage != null ? wizard.Resolve(wizard.StartPage) : null;
            var view = page != null ? page.GetType().GetProperty("View").GetValue(page, null) as Control : null;
            // Only the start page's view is shown, with no page navigation and no data source
            // added to the dashboard, unlike the real wizard; with no start page nothing opens.
            if(view == null) return;
            using(var form = new XtraForm { Text = "Data Source Wizard", Width = 640, Height = 480 }) {
                view.Dock = DockStyle.Fill;
                form.Controls.Add(view);
                form.ShowDialog(FindForm());
            }
        }
    }
}

namespace DevExpress.DashboardWin {
    /// <summary>The wizard's tie to the designer that runs it.</summary>
    public class DesignerWizardRunnerContext : DevExpress.DataAccess.Wizard.IWizardRunnerContext {
        public DesignerWizardRunnerContext(DashboardDesigner designer) { Designer = designer; }
        public DashboardDesigner Designer { get; private set; }
    }
    /// <summary>The database connections the wizard may offer: the application configuration's connection strings.</summary>
    public class DesignerConnectionStorageService : DevExpress.DataAccess.Wizard.Services.IConnectionStorageService {
        public IEnumerable<string> GetConnectionNames() {
            return System.Configuration.ConfigurationManager.ConnectionStrings.Cast<System.Configuration.ConnectionStringSettings>().Select(c => c.Name).ToList();
        }
    }
    /// <summary>The public classes of the running program's assembly.</summary>
    public class EntryAssemblyTypesProvider : DevExpress.Entity.ProjectModel.SolutionTypesProviderBase {
        protected override string GetActiveProjectAssemblyFullName() { var a = System.Reflection.Assembly.GetEntryAssembly(); return a != null ? a.FullName : null; }
        protected override IEnumerable<Type> GetActiveProjectTypes() { var a = System.Reflection.Assembly.GetEntryAssembly(); return a != null ? a.GetExportedTypes() : new Type[0]; }
        protected override DevExpress.Entity.ProjectModel.IDXAssemblyInfo GetAssemblyCore(string assemblyName) { return null; }
        protected override string GetOutputDir() { return AppDomain.CurrentDomain.BaseDirectory; }
        protected override string[] GetProjectOutputs() { return new string[0]; }
        protected override IEnumerable<string> GetSolutionAssemblyFullNames() { return new string[0]; }
    }
}

namespace DevExpress.DashboardWin.Bars {
    public class FileNewBarItem : BarButtonItem { public FileNewBarItem() { Caption = "New"; } }
    public class FileOpenBarItem : BarButtonItem { public FileOpenBarItem() { Caption = "Open"; } }
    public class FileSaveBarItem : BarButtonItem { public FileSaveBarItem() { Caption = "Save"; } }
    public class FileSaveAsBarItem : BarButtonItem { public FileSaveAsBarItem() { Caption = "Save As"; } }
    public class UndoBarItem : BarButtonItem { public UndoBarItem() { Caption = "Undo"; } }
    public class RedoBarItem : BarButtonItem { public RedoBarItem() { Caption = "Redo"; } }
    public class DashboardSkinsBarItem : BarButtonItem { public DashboardSkinsBarItem() { Caption = "Skins"; } }
}

namespace DevExpress.DashboardWin.ServiceModel {
    /// <summary>Changes the designer's data source wizard: its start page, pages, views and services.</summary>
    public interface IDashboardDataSourceWizardCustomization {
        void CustomizeDataSourceWizard(IWizardCustomization<DashboardDataSourceModel> customization);
    }
}

namespace DevExpress.DashboardWin.Localization {
    public enum DashboardWinStringId { DashboardDesignerCaption, DataSourceWizardTitle, CommandSaveDashboard, CommandNewDashboard }
    /// <summary>The WinForms dashboard's built-in texts; a resource manager gives them by name.</summary>
    public class DashboardWinResLocalizer : XtraResXLocalizer<DashboardWinStringId> {
        protected override void PopulateStringTable() {
            AddString(DashboardWinStringId.DashboardDesignerCaption, "Dashboard Designer");
            AddString(DashboardWinStringId.DataSourceWizardTitle, "Data Source Wizard");
            AddString(DashboardWinStringId.CommandSaveDashboard, "Save");
            AddString(DashboardWinStringId.CommandNewDashboard, "New");
        }
        protected override ResourceManager CreateResourceManagerCore() { return new DefaultTextsResourceManager(this); }
        class DefaultTextsResourceManager : ResourceManager {
            readonly IXtraLocalizerDefaults texts;
            public DefaultTextsResourceManager(IXtraLocalizerDefaults texts) { this.texts = texts; }
            public override string GetString(string name) { return texts.GetDefaultString(name); }
            /// <summary>
            /// The culture is ignored, so every culture gets the default texts, whereas the real
            /// localizer reads translated resources.
            /// </summary>
            public override string GetString(string name, System.Globalization.CultureInfo culture) { return texts.GetDefaultString(name); }
        }
    }
}
