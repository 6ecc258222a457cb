// Example host: creates the fragments' modules as an application would, collects their controllers, executes their actions and prints what the fragments' code computed.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.CloneObject;
using DevExpress.ExpressApp.CloneObject.Mobile;
using DevExpress.ExpressApp.Dashboards;
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Persistent.Base;
using DevExpress.Xpo;
using DomainComponents.Common;

namespace ExpressAppHost {
    /// <summary>
    /// Sample business class: Name carries a description, InternalNote is marked Browsable(false),
    /// and Photo holds bytes; the data service checks below use those differences.
    /// </summary>
    public class Contact : XPObject {
        public Contact(Session session) : base(session) { }
        [Description("The contact's full name.")]
        public string Name { get; set; }
        public string Email { get; set; }
        public byte[] Photo { get; set; }
        [Browsable(false)]
        public string InternalNote { get; set; }
    }
    /// <summary>
    /// Dashboard storage class for DashboardsModule: Title names the dashboard, and Content holds
    /// the dashboard XML passed to AddDashboardData.
    /// </summary>
    public class DashboardRecord : XPObject, IDashboardData {
        public DashboardRecord(Session session) : base(session) { }
        public string Title { get; set; }
        public string Content { get; set; }
        public bool SynchronizeTitle { get; set; }
    }
    /// <summary>
    /// User class for standard authentication: the password is kept only as the Base64 form of a
    /// SHA-256 hash of its UTF-8 bytes.
    /// </summary>
    public class ExampleUser : XPObject, IAuthenticationStandardUser {
        public ExampleUser(Session session) : base(session) { }
        public string UserName { get; set; }
        public string PasswordHash { get; set; }
        /// <summary>
        /// A null password is hashed as the empty string, so null and "" give the same hash.
        /// </summary>
        public static string Hash(string password) {
            using(var sha = SHA256.Create()) return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(password ?? "")));
        }
        /// <summary>
        /// Hashes the given password the same way and compares the two strings, so a user whose
        /// PasswordHash was set through Hash matches.
        /// </summary>
        public bool ComparePassword(string password) { return PasswordHash == Hash(password); }
    }
    /// <summary>
    /// Exports Contact and ExampleUser, and the WinForms dashboards host adds this module as well.
    /// </summary>
    public class ExampleModule : ModuleBase {
        protected override IEnumerable<Type> GetDeclaredExportedTypes() { return new[] { typeof(Contact), typeof(ExampleUser) }; }
    }
    /// <summary>The application: its modules, one in-memory object layer for all its object spaces, and user-name/password security.</summary>
    public class ExampleApplication : XafApplication {
        /// <summary>
        /// Static and shared: every XPObjectSpaceProvider built on it, in this application and in
        /// the two WinForms hosts, reads and writes the same in-memory data, so objects committed
        /// in one object space are found by later ones.
        /// </summary>
        public static readonly IObjectLayer Layer = new SimpleObjectLayer();
        public ExampleApplication() {
            ApplicationName = "Express App Host";
            ObjectSpaceProviders.Add(new XPObjectSpaceProvider(Layer));
            // Logon authenticates against ExampleUser records, so an admin user is committed
            // before Logon is called.
            Security = new StandardAuthenticationSecurity(typeof(ExampleUser));
        }
        protected override void AddModules(ModuleList modules) {
            modules.Add(new ExampleModule());
            modules.Add(new DashboardsModule { DashboardDataType = typeof(DashboardRecord) });
            modules.Add(new CloneObjectMobileModule());
        }
    }
    /// <summary>The data service with the request's Authorization header given by the host instead of an HTTP context.</summary>
    public class ExampleDataService : XafDataService<ExampleApplication> {
        /// <summary>
        /// Set by the host before each authentication attempt.
        /// </summary>
        public string AuthorizationHeader;
        /// <summary>
        /// Only the Authorization header is answered, and every other header name yields null.
        /// </summary>
        protected override string ReadRequestHeader(string header) { return header == "Authorization" ? AuthorizationHeader : null; }
    }

    static class Program {
        static void Title(string text) { Console.WriteLine(); Console.WriteLine("== " + text); }
        /// <summary>
        /// Sets up the application and prints, section by section, what the modules compute, then
        /// runs the other example hosts in turn; the order matters because each section relies on
        /// the objects and logon state that earlier sections left in the shared layer.
        /// </summary>
        static int Main() {
            var application = new ExampleApplication();
            application.Setup();
            application.CheckCompatibility();

            Title("Modules and controllers collected by the application");
            foreach(ModuleBase module in application.Modules) Console.WriteLine("module     " + module.GetType().FullName);
            foreach(Type type in application.GetControllerTypes()) Console.WriteLine("controller " + type.FullName);

            Title("021 application model");
            IModelApplication model = application.Model;
            Console.WriteLine("Title = " + model.Title);
            Console.WriteLine("PreferredLanguage (default) = " + model.PreferredLanguage);
            Console.WriteLine("AboutInfoString (default) = " + model.AboutInfoString);
            var root = (ModelApplicationBase)model;
            // The Title set while "de" is the current aspect goes into that aspect; switching back
            // to "" and then reading through ReadInAspect prints both values side by side.
            root.AddAspect("de");
            root.CurrentAspectProvider.CurrentAspect = "de";
            model.Title = "Beispiel-Anwendung";
            root.CurrentAspectProvider.CurrentAspect = "";
            Console.WriteLine("Title in aspects '' / 'de' = " + model.Title + " / " + ReadInAspect(root, "de", () => model.Title));
            // Adds an action node named Save under ActionDesign.Actions, then prints its model
            // path and the CaptionFormat it has without a value being set.
            IModelAction action = ((ModelNode)model.ActionDesign.Actions).AddNode<IModelAction>("Save");
            action.Caption = "Save";
            Console.WriteLine("Action node path = " + ModelEditorHelper.GetModelNodePath((ModelNode)action) + ", CaptionFormat default = " + action.CaptionFormat);

            Title("022 dashboards module");
            Console.WriteLine("DashboardDataType = " + DashboardsModule.FindDashboardDataType(application).Name);
            ITypeInfo dashboardInfo = application.TypesInfo.FindTypeInfo(typeof(DashboardRecord));
            // DashboardRecord declares none of these attributes, so the values printed are the
            // ones the dashboards module adds to its type info.
            Console.WriteLine("Added by CustomizeTypesInfo: DisplayName = " + dashboardInfo.FindAttribute<DisplayNameAttribute>().DisplayName
                + ", ImageName = " + dashboardInfo.FindAttribute<ImageNameAttribute>().ImageName
                + ", DefaultProperty = " + dashboardInfo.FindAttribute<XafDefaultPropertyAttribute>().Name);
            foreach(IModelClass modelClass in model.BOModel) {
                Console.WriteLine(string.Format("BOModel class {0,-34} caption '{1}', visible in dashboards: {2}", modelClass.Name, modelClass.Caption,
                    ((IModelClassDashboardsVisibility)modelClass).IsVisibleInDashboards));
            }
            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                ExampleUser user = objectSpace.CreateObject<ExampleUser>();
                user.UserName = "admin";
                // The hash is stored exactly as ComparePassword recomputes it, so the logon below
                // with the same password matches.
                user.PasswordHash = ExampleUser.Hash("secret");
                objectSpace.CommitChanges();
            }
            var logon = (AuthenticationStandardLogonParameters)application.Security.LogonParameters;
            logon.UserName = "admin";
            logon.Password = "secret";
            // Logon uses the logon parameters filled above; if no committed user matched them,
            // this call would fail before anything is printed.
            application.Logon();
            Console.WriteLine("Logged on as " + application.Security.UserName + " (user id " + application.Security.UserId + ")");
            foreach(var pair in DashboardsVisibleTypesProvider.GetTypesCaptions()) Console.WriteLine("Type visible in dashboards: " + pair.Key.Name + " = '" + pair.Value + "'");
            Console.WriteLine("IsTypeVisibleInDashboards(DashboardRecord) = " + DashboardsVisibleTypesProvider.IsTypeVisibleInDashboards(dashboardInfo));
            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                // The first record is committed before AddDashboardData is called again with the
                // same title, and the printout then shows whether a new object came back and which
                // Content it holds.
                DashboardRecord first = DashboardsModule.AddDashboardData<DashboardRecord>(objectSpace, "Sales", "<Dashboard />");
                objectSpace.CommitChanges();
                DashboardRecord second = DashboardsModule.AddDashboardData<DashboardRecord>(objectSpace, "Sales", "<Dashboard>other</Dashboard>");
                Console.WriteLine("AddDashboardData twice with title 'Sales': same object = " + ReferenceEquals(first, second)
                    + ", Content = " + second.Content + ", SynchronizeTitle = " + second.SynchronizeTitle);
                try {
                    DashboardsModule.AddDashboardDataFromResources<DashboardRecord>(objectSpace, "Missing", typeof(Program).Assembly, "NoSuch.xml");
                }
                catch(Exception e) { Console.WriteLine("AddDashboardDataFromResources with a missing resource: " + e.Message); }
                // Action of 022's declared controllers: NewDashboard on the dashboards list view.
                Frame frame = application.CreateFrame();
                frame.SetView(application.CreateListView(objectSpace, typeof(DashboardRecord)));
                SimpleAction newDashboard = frame.GetController<NewDashboardController>().NewDashboardAction;
                newDashboard.DoExecute();
                // CreatedView holds the view the action asked to show; the cast assumes that view
                // is a detail view.
                var created = (DetailView)newDashboard.LastShowViewParameters.CreatedView;
                Console.WriteLine("Executed " + newDashboard.Id + ": shows " + created.Id + " of '" + ((IDashboardData)created.CurrentObject).Title + "'");
            }

            Title("032 mobile clone-object controller");
            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                Contact contact = objectSpace.CreateObject<Contact>();
                contact.Name = "Ana Souza";
                contact.Email = "ana@example.org";
                objectSpace.CommitChanges();
                // The same contact is shown once in View mode and once in Edit mode; the reason
                // under the "ViewEditMode" key tells how the edit mode affects the action, and the
                // loop moves on when the action cannot execute.
                foreach(ViewEditMode mode in new[] { ViewEditMode.View, ViewEditMode.Edit }) {
                    DetailView view = application.CreateDetailView(objectSpace, contact);
                    view.ViewEditMode = mode;
                    Frame frame = application.CreateFrame();
                    frame.SetView(view);
                    SingleChoiceAction clone = frame.GetController<MobileCloneObjectViewController>().CloneObjectAction;
                    Console.WriteLine("Detail view in " + mode + " mode: CloneObject active = " + clone.Active.ResultValue
                        + " (ViewEditMode reason = " + clone.Active["ViewEditMode"] + ")");
                    if(!clone.CanExecute) continue;
                    // Executes the first item offered by the action, and the created view then
                    // shows the copy along with whether it is new and how its key compares with
                    // the source's.
                    clone.DoExecute(clone.Items[0]);
                    var cloneView = (DetailView)clone.LastShowViewParameters.CreatedView;
                    var copy = (Contact)cloneView.CurrentObject;
                    Console.WriteLine("Executed CloneObject: new view " + cloneView.Id + " in " + cloneView.ViewEditMode + " mode, copy '" + copy.Name + "', "
                        + copy.Email + ", new object = " + cloneView.ObjectSpace.IsNewObject(copy) + ", key " + copy.Oid + " (source key " + contact.Oid + ")");
                }
            }

            Title("057 reports proxy collection");
            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                // The proxy type is looked up by its full name in the assembly of
                // ReportPropertyNamesId and built through Activator with an object space,
                // Contact's type info and the Contact objects.
                Type proxyType = typeof(DevExpress.ExpressApp.Reports.ReportPropertyNamesId).Assembly.GetType("DevExpress.ExpressApp.Reports.ReportsProxyCollection");
                var proxy = (ITypedList)Activator.CreateInstance(proxyType, objectSpace, objectSpace.TypesInfo.FindTypeInfo(typeof(Contact)), objectSpace.GetObjects<Contact>());
                // Each item property is printed with its descriptor class and attribute class
                // names, which shows what the proxy exposes for Contact's members.
                foreach(PropertyDescriptor property in proxy.GetItemProperties(null)) {
                    Console.WriteLine(string.Format("{0,-8} {1,-30} attributes: {2}", property.Name, property.GetType().Name,
                        string.Join(", ", property.Attributes.Cast<Attribute>().Select(a => a.GetType().Name))));
                }
                Console.WriteLine("Rows: " + ((IList)proxy).Count + ", first Name = " + proxy.GetItemProperties(null)["Name"].GetValue(((IList)proxy)[0]));
                // The casts print the numeric values of the two enum members that share the name
                // ReportName.
                Console.WriteLine("XafReportPropertyNamesId.ReportName = " + (int)DevExpress.ExpressApp.Reports.XafReportPropertyNamesId.ReportName
                    + ", ReportPropertyNamesId.ReportName = " + (int)DevExpress.ExpressApp.Reports.ReportPropertyNamesId.ReportName);
            }

            Title("037 domain components");
            ITypeInfo resource = XafTypesInfo.Instance.FindTypeInfo(typeof(IPersistentResource));
            Console.WriteLine("IPersistentResource: domain component = " + resource.IsDomainComponent + ", default property = " + resource.FindAttribute<XafDefaultPropertyAttribute>().Name);
            // The converter class is taken from the Color member's ValueConverter attribute and
            // instantiated; converting a color to the storage type and back shows the round trip.
            var converterType = resource.FindMember("Color").FindAttribute<ValueConverterAttribute>().ConverterType;
            var converter = (DevExpress.Xpo.Metadata.ValueConverter)Activator.CreateInstance(converterType);
            object stored = converter.ConvertToStorageType(Color.FromArgb(255, 200, 16, 46));
            Console.WriteLine("Color member converter " + converterType.Name + ": stores " + stored + ", reads back " + converter.ConvertFromStorageType(stored));
            ITypeInfo recurrent = XafTypesInfo.Instance.FindTypeInfo(typeof(IPersistentRecurrentEvent));
            IMemberInfo recurrenceInfo = recurrent.FindMember("RecurrenceInfoXml");
            Console.WriteLine("IPersistentRecurrentEvent.RecurrenceInfoXml: field size " + recurrenceInfo.FindAttribute<FieldSizeAttribute>().Size
                + ", editor alias " + recurrenceInfo.FindAttribute<EditorAliasAttribute>().Alias + ", caption " + recurrenceInfo.FindAttribute<XafDisplayNameAttribute>().DisplayName
                + ", list view options: allow edit " + recurrent.FindAttribute<DefaultListViewOptionsAttribute>().AllowEdit);

            Title("024 data service");
            // The password contains a colon, so the parse shows how the header separates the user
            // name from a password that holds the separator.
            string header = BasicAuthenticationHelper.CreateBasicAuthorizationHeader("admin", "se:cret");
            string userName, password;
            BasicAuthenticationHelper.ParseBasicAuthorizationHeader(header, out userName, out password);
            Console.WriteLine("Basic header " + header + " parses to '" + userName + "' / '" + password + "'");
            // The MIME type is detected from the leading bytes, and ?? prints "null" when none is
            // found, as the plain text case may give.
            Console.WriteLine("MIME of PNG bytes = " + StreamHelper.GetMimeType(new byte[] { 0x89, 0x50, 0x4e, 0x47, 0x0d }) + ", of GIF bytes = "
                + StreamHelper.GetMimeType(Encoding.ASCII.GetBytes("GIF89a")) + ", of text = " + (StreamHelper.GetMimeType(Encoding.ASCII.GetBytes("hello")) ?? "null"));
            var service = new ExampleDataService();
            var context = (XafDataServiceContext)service.CurrentDataSource;
            // Checks a normal member, a member marked Browsable(false) and a property name that
            // Contact does not declare.
            Console.WriteLine("ShowProperty Contact.Name = " + context.ShowProperty(typeof(Contact), "Name") + ", Contact.InternalNote = "
                + context.ShowProperty(typeof(Contact), "InternalNote") + ", OptimisticLockFieldInDataLayer = " + context.ShowProperty(typeof(Contact), "OptimisticLockFieldInDataLayer"));
            // Three attempts: right password, wrong password and a non-Basic scheme; a returned
            // null is printed as refused, and a DataServiceException is printed with its status
            // code.
            foreach(var attempt in new[] { BasicAuthenticationHelper.CreateBasicAuthorizationHeader("admin", "secret"),
                BasicAuthenticationHelper.CreateBasicAuthorizationHeader("admin", "wrong"), "Bearer abc" }) {
                service.AuthorizationHeader = attempt;
                try {
                    object userId = service.AuthenticateApplication();
                    Console.WriteLine("Authorization '" + attempt + "': user id " + (userId ?? "null (refused)"));
                }
                catch(System.Data.Services.DataServiceException e) {
                    Console.WriteLine("Authorization '" + attempt + "': " + e.StatusCode + " " + e.Message);
                }
            }
            using(var objectSpace = (XPObjectSpace)application.CreateObjectSpace()) {
                Contact withPhoto = objectSpace.CreateObject<Contact>();
                withPhoto.Name = "Photo holder";
                // The photo object is never committed, so disposing the object space drops it and
                // it does not reach the shared layer.
                withPhoto.Photo = new byte[] { 0x89, 0x50, 0x4e, 0x47, 1, 2, 3 };
                Console.WriteLine("Stream content type of Contact.Photo = " + context.GetStreamContentType(withPhoto, "Photo")
                    + ", ETag = " + context.GetStreamETag(withPhoto, "Photo"));
            }
            service.Dispose();
            application.Dispose();

            // The hosts run in this order after this application is disposed; the two WinForms
            // hosts shown here use the same static Layer, so objects committed above are still
            // stored when they run.
            WebValidationExample.Run();
            WebDashboardsExample.Run();
            OfficeWinExample.Run();
            DashboardsWinExample.Run();
            return 0;
        }
        /// <summary>
        /// Switches to the given aspect, runs the reader and restores the previous aspect in
        /// finally, so the current aspect is back even if the reader throws.
        /// </summary>
        static string ReadInAspect(ModelApplicationBase root, string aspect, Func<string> read) {
            string old = root.CurrentAspectProvider.CurrentAspect;
            root.CurrentAspectProvider.CurrentAspect = aspect;
            try { return read(); }
            finally { root.CurrentAspectProvider.CurrentAspect = old; }
        }
    }
}
