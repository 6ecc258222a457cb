// Example host: does a web page's part for the web fragments (041, 008, 042, 029, 004, 053): creates their controls, sets the properties
// that their code reads, runs the page's life cycle, renders them to HTML and prints the markup and results.
using System;
using System.Collections;
using System.IO;
using System.Web;
using System.Web.UI;
using DevExpress.DashboardWeb;
using DevExpress.Web.ASPxTreeList;
using DevExpress.Web.ASPxRichEdit;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.XtraRichEdit.Model;

namespace WebControlsHost {
    /// <summary>A page holding the dashboard control, as an .aspx page would.</summary>
    class DashboardPage : Page {
        public ASPxDashboard Dashboard;
        public string StorageFolder;
        protected override void OnInit(EventArgs e) {
            base.OnInit(e);
            Dashboard = new ASPxDashboard { ID = "dashboard1", ClientInstanceName = "dashboard", WorkingMode = WorkingMode.Viewer,
                DashboardStorageFolder = StorageFolder, AllowExportDashboardItems = true, InitialDashboardId = "sales" };
            Dashboard.ClientSideEvents.DashboardChanged = "function(s, e) { console.log(e.DashboardId); }";
            Dashboard.RequestDashboardIDs += (s, args) => args.DashboardIDs.Add(new DashboardInfo { ID = "added", Name = "Added by the page" });
            Controls.Add(Dashboard);
        }
    }

    /// <summary>A department of the tree list's data.</summary>
    class Department {
        public Department(int id, int? parentId, string name, decimal budget) { ID = id; ParentID = parentId; Name = name; Budget = budget; }
        public int ID { get; private set; }
        public int? ParentID { get; private set; }
        public string Name { get; private set; }
        public decimal Budget { get; private set; }
    }

    /// <summary>A page holding a tree list bound to a list of departments, as an .aspx page would.</summary>
    class TreeListPage : Page {
        public ASPxTreeList TreeList;
        public string Filter;
        protected override void OnInit(EventArgs e) {
            base.OnInit(e);
            Department[] departments = {
                new Department(1, null, "Head office", 900m), new Department(2, 1, "Sales", 300m), new Department(3, 1, "Finance", 250m),
                new Department(4, 2, "Retail <stores>", 120m), new Department(5, null, "Warehouse", 80m) };
            TreeList = new ASPxTreeList { ID = "tree1", ClientInstanceName = "tree", KeyFieldName = "ID", ParentFieldName = "ParentID", AutoGenerateColumns = false };
            TreeList.SettingsBehavior.AutoExpandAllNodes = true;
            TreeList.Columns.Add(new TreeListTextColumn { FieldName = "Name", Caption = "Department" });
            TreeListSpinEditColumn budget = new TreeListSpinEditColumn { FieldName = "Budget" };
            budget.PropertiesSpinEdit.DisplayFormatString = "N2";
            TreeList.Columns.Add(budget);
            TreeList.DataSource = departments;
            TreeList.DataBind();
            ((TreeListTextColumn)TreeList.Columns["Department"]).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending;
            if(Filter != null) ((TreeListDataColumn)TreeList.Columns["Budget"]).AutoFilterBy(Filter);
            Controls.Add(TreeList);
        }
    }

    /// <summary>A page holding a scheduler with a few appointments and its go-to-date dialog (004), as an .aspx page would.</summary>
    class SchedulerPage : Page {
        public DevExpress.Web.ASPxScheduler.ASPxScheduler Scheduler;
        public DevExpress.Web.ASPxScheduler.Dialogs.GotoDateDialogLayout Dialog;
        protected override void OnInit(EventArgs e) {
            base.OnInit(e);
            Scheduler = new DevExpress.Web.ASPxScheduler.ASPxScheduler { ID = "scheduler1" };
            Scheduler.Start = new DateTime(2026, 12, 14);
            Scheduler.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.WorkWeek;
            Scheduler.Selection.Interval = new DevExpress.XtraScheduler.TimeInterval(new DateTime(2026, 12, 15, 9, 0, 0), TimeSpan.FromMinutes(30));
            Scheduler.Views.FullWeekView.Enabled = false;
            string[] subjects = { "Stock count", "Supplier <visit>", "Close the month" };
            for(int i = 0; i < subjects.Length; i++) {
                DevExpress.XtraScheduler.Appointment apt = Scheduler.Storage.CreateAppointment(DevExpress.XtraScheduler.AppointmentType.Normal);
                apt.Id = i + 1;
                apt.Subject = subjects[i];
                apt.Start = new DateTime(2026, 12, 14 + 2 * i, 9 + i, 0, 0);
                apt.End = apt.Start.AddHours(1.5);
                Scheduler.Storage.Appointments.Add(apt);
            }
            Controls.Add(Scheduler);
            Dialog = new DevExpress.Web.ASPxScheduler.Dialogs.GotoDateDialogLayout(Scheduler) { ID = "GotoDateForm" };
            Controls.Add(Dialog);
        }
    }

    /// <summary>A page holding a Bootstrap pager (053's pager controls and page-size menu) over 95 items, as an .aspx page would.</summary>
    class PagerPage : Page {
        protected override void OnInit(EventArgs e) {
            base.OnInit(e);
            DevExpress.Web.Bootstrap.BootstrapPager pager = new DevExpress.Web.Bootstrap.BootstrapPager { ID = "pager1", ItemCount = 95, ItemsPerPage = 10, PageIndex = 3 };
            pager.PageSizeItemSettings.Visible = true;
            Controls.Add(pager);
        }
    }

    static class Program {
        static string RenderPage(Page page) {
            StringWriter html = new StringWriter();
            HttpContext context = new HttpContext(new HttpRequest("default.aspx", "http://localhost/default.aspx", ""), new HttpResponse(html));
            ((IHttpHandler)page).ProcessRequest(context);
            return html.ToString();
        }

        static int Main() {
            // 041: the themes provider
            DemoTheme.ThemesProviderEx.Register();
            Console.WriteLine("== 041 DemoTheme: registered themes = " + string.Join(", ", DevExpress.Web.ThemesProvider.CustomThemes));
            var themed = new DevExpress.Web.ASPxButton { ID = "themed", Text = "OK", Theme = DevExpress.Web.ThemesProvider.CustomThemes[0] };
            Console.WriteLine("   a button in theme " + themed.Theme);

            // 008: the dashboard control on a page, rendered through the page's life cycle
            string folder = Path.Combine(Path.GetTempPath(), "WebControlsHost-dashboards");
            Directory.CreateDirectory(folder);
            File.WriteAllText(Path.Combine(folder, "sales.xml"), "<Dashboard><Title Text=\"Sales\" /></Dashboard>");
            StringWriter html = new StringWriter();
            HttpContext context = new HttpContext(new HttpRequest("default.aspx", "http://localhost/default.aspx", ""), new HttpResponse(html));
            DashboardPage page = new DashboardPage { StorageFolder = folder };
            ((IHttpHandler)page).ProcessRequest(context);
            Console.WriteLine("== 008 ASPxDashboard: markup");
            Console.WriteLine(html.ToString());
            ICallbackEventHandler callback = page.Dashboard;
            callback.RaiseCallbackEvent("{\"url\":\"DXDD.axd?action=DashboardsAction\",\"method\":\"GET\",\"data\":\"\"}");
            Console.WriteLine("== 008 callback 'DashboardsAction' answered: " + callback.GetCallbackResult());

            // 042: ribbon groups of the rich editor, rendered as the ribbon renders them
            Console.WriteLine("== 042 ASPxRichEdit ribbon groups: markup");
            StringWriter groups = new StringWriter();
            using(HtmlTextWriter writer = new HtmlTextWriter(groups)) {
                new RERTextGroup().Render(writer);
                new RERPageSetupGroup { ShowDialogBoxLauncher = true }.Render(writer);
                new RERTableGroup().Render(writer);
            }
            Console.WriteLine(groups.ToString());

            // 042: the client's numbering commands run against a three-paragraph document
            DocumentModel document = new DocumentModel();
            for(int i = 0; i < 3; i++) document.MainPieceTable.AddParagraph(10);
            CommandManager manager = new CommandManager(new RichEditWorkSession(document), new RichEditClient());
            Hashtable level = new Hashtable { { "3", new Hashtable { { "format", "%0." } } }, { "4", new Hashtable() }, { "5", new Hashtable { { "fontName", "Arial" } } } };
            bool added = new AddAbstractNumberingListCommand(manager, new Hashtable { { "0", 1 }, { "1", false }, { "2", new ArrayList { level } } }).Execute();
            bool listed = new AddNumberingListCommand(manager, new Hashtable { { "0", 2 }, { "6", 0 }, { "2", new ArrayList { new Hashtable { { "7", true }, { "8", 5 } } } } }).Execute();
            bool applied = new ApplyNumberingListCommand(manager, new Hashtable { { "state", new Hashtable { { "position", 12 }, { "length", 15 }, { "value", new ArrayList { 0, 0 } } } } }).Execute();
            Console.WriteLine("== 042 commands: abstract list added={0}, list added={1}, list applied={2}", added, listed, applied);
            for(int i = 0; i < document.MainPieceTable.Paragraphs.Count; i++) {
                Paragraph p = document.MainPieceTable.Paragraphs[i];
                Console.WriteLine("   paragraph {0} at {1}: in list={2} (list {3}, level {4})", i, p.LogPosition, p.IsInList(), p.NumberingListIndex, p.ListLevelIndex);
            }
            manager.Client.DocumentCapabilitiesOptions.Numbering.Simple = DevExpress.XtraRichEdit.DocumentCapability.Disabled;
            manager.Client.DocumentCapabilitiesOptions.Numbering.Bulleted = DevExpress.XtraRichEdit.DocumentCapability.Hidden;
            manager.Client.DocumentCapabilitiesOptions.Numbering.MultiLevel = DevExpress.XtraRichEdit.DocumentCapability.Disabled;
            bool refused = new ApplyNumberingListCommand(manager, new Hashtable { { "state", new Hashtable { { "position", 0 }, { "length", 5 }, { "value", new ArrayList { 0, 0 } } } } }).Execute();
            Console.WriteLine("   with numbering disabled the command runs: {0}", refused);
            try {
                new ASPxRichEditSpellCheckerSettings().SuggestionCount = 0;
            } catch(ArgumentOutOfRangeException e) {
                Console.WriteLine("== 042 spell-checker settings refuse SuggestionCount=0: " + e.Message.Split('\n')[0]);
            }

            // 029: the tree list on a page, bound to a list by key and parent key, sorted by a column, rendered to HTML
            Console.WriteLine("== 029 ASPxTreeList: markup");
            Console.WriteLine(RenderPage(new TreeListPage()));
            Console.WriteLine("== 029 ASPxTreeList filtered by Budget = 300: markup");
            Console.WriteLine(RenderPage(new TreeListPage { Filter = "300" }));

            // 004: the scheduler's go-to-date dialog on a page: the fragment's layout settings, view model and dialog control
            SchedulerPage schedulerPage = new SchedulerPage();
            Console.WriteLine("== 004 GotoDateDialogLayout (with the scheduler it belongs to): markup");
            Console.WriteLine(RenderPage(schedulerPage));
            Console.WriteLine("== 004 dialog title: " + ((DevExpress.Web.ASPxScheduler.IDialogMetadata)schedulerPage.Dialog).HeaderText);
            // 004: the client's "go to date" callback runs the fragment's GotoDateCallbackCommand
            ICallbackEventHandler schedulerCallback = schedulerPage.Scheduler;
            schedulerCallback.RaiseCallbackEvent("GOTODATE|2027-01-20T00:00:00");
            Console.WriteLine("== 004 callback GOTODATE answered: " + schedulerCallback.GetCallbackResult());
            // 004: the appointments' view infos that a callback sends the client; when two controls swap places in the block with
            // unchanged data, each view info is sent again with its new index
            var block = new DevExpress.Web.ASPxScheduler.AppointmentsBlock(schedulerPage.Scheduler);
            for(int i = 0; i < 2; i++) {
                DevExpress.XtraScheduler.Appointment apt = schedulerPage.Scheduler.Storage.CreateAppointment(DevExpress.XtraScheduler.AppointmentType.Normal);
                apt.Id = 10 + i;
                apt.Start = new DateTime(2026, 12, 15, 10 + i, 0, 0);
                apt.End = apt.Start.AddHours(1);
                block.Controls.Add(new DevExpress.Web.ASPxScheduler.AppointmentControl(new DevExpress.Web.ASPxScheduler.AppointmentViewInfo(apt),
                    new DevExpress.Web.ASPxScheduler.Drawing.VerticalAppointmentTemplateItems()));
            }
            Hashtable viewInfoSums = new Hashtable();
            foreach(IList info in (IList)((Hashtable)new DevExpress.Web.ASPxScheduler.Internal.ClientRenderAppointmentsJsonSerializer(block, schedulerPage.Scheduler).GetCallbackResult(null))[3])
                viewInfoSums[info[0]] = new ArrayList { info[info.Count - 1] };
            System.Web.UI.Control first = block.Controls[0];
            block.Controls.Remove(first);
            block.Controls.Add(first);
            Hashtable clientSums = new Hashtable { { "0", new Hashtable() }, { "1", new Hashtable() }, { "2", viewInfoSums }, { "3", new Hashtable() } };
            IList sent = (IList)((Hashtable)new DevExpress.Web.ASPxScheduler.Internal.ClientRenderAppointmentsJsonSerializer(block, schedulerPage.Scheduler).GetCallbackResult(clientSums))[3];
            Console.WriteLine("== 004 view infos sent after the two appointment controls swapped places: " + DevExpress.Web.Internal.HtmlConvertor.ToJSON(sent));
            if(sent.Count != 2) {
                Console.WriteLine("   FAILED: the moved controls' view infos were left out, the client keeps their old indexes");
                return 1;
            }

            // 053: a Bootstrap button with an icon and a badge, rendered to HTML (its inner controls and classes are 053's)
            Console.WriteLine("== 053 BootstrapButton: markup");
            DevExpress.Web.Bootstrap.BootstrapButton button = new DevExpress.Web.Bootstrap.BootstrapButton { ID = "save1", Text = "Save <draft>", UseSubmitBehavior = false };
            button.SettingsBootstrap.RenderOption = DevExpress.Web.Bootstrap.BootstrapRenderOption.Primary;
            button.CssClasses.Icon = "fa fa-save";
            button.Badge.Text = "2";
            StringWriter buttonHtml = new StringWriter();
            using(HtmlTextWriter writer = new HtmlTextWriter(buttonHtml))
                button.RenderControl(writer);
            Console.WriteLine(buttonHtml.ToString());

            // 053: a Bootstrap binary-image editor holding a picture's bytes, rendered to HTML (053's control draws them as a data url)
            Console.WriteLine("== 053 BootstrapBinaryImage: markup");
            DevExpress.Web.Bootstrap.BootstrapBinaryImage image = new DevExpress.Web.Bootstrap.BootstrapBinaryImage { ID = "photo1" };
            image.Value = new byte[] { 0x89, 0x50, 0x4E, 0x47, 0x0D, 0x0A, 0x1A, 0x0A };
            StringWriter imageHtml = new StringWriter();
            using(HtmlTextWriter writer = new HtmlTextWriter(imageHtml))
                image.RenderControl(writer);
            Console.WriteLine(imageHtml.ToString());

            // 053: a Bootstrap spin editor set up as a page would (caption, value, steps, large-step buttons), rendered to HTML
            // through 053's own spin-edit render control (input group, spin button group)
            Console.WriteLine("== 053 BootstrapSpinEdit: markup");
            DevExpress.Web.Bootstrap.BootstrapSpinEdit spin = new DevExpress.Web.Bootstrap.BootstrapSpinEdit { ID = "quantity1", Caption = "Quantity", Increment = 2, LargeIncrement = 10 };
            spin.Value = 4m;
            spin.SpinButtons.ShowLargeIncrementButtons = true;
            StringWriter spinHtml = new StringWriter();
            using(HtmlTextWriter writer = new HtmlTextWriter(spinHtml))
                spin.RenderControl(writer);
            Console.WriteLine(spinHtml.ToString());

            // 053: a Bootstrap pager on a page: page 4 of 95 items, with the summary and the page-size drop-down (053's page-size control)
            Console.WriteLine("== 053 BootstrapPager on a page: markup");
            Console.WriteLine(RenderPage(new PagerPage()));
            return 0;
        }
    }
}
