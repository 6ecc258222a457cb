// Example host: sets up a security strategy with users and roles as an application would, asks the fragments' permission processors for allowed and denied operations, and prints what the fragments' code computed.
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Security.Adapters;
using DevExpress.ExpressApp.Security.Strategy;
using DevExpress.ExpressApp.Security.Strategy.PermissionMatrix;
using DevExpress.ExpressApp.Security.Xpo.Adapters;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Xpo;

namespace SecurityMobileHost {
    /// <summary>
    /// A persistent order; Amount is what the object-level permission criterion below tests.
    /// </summary>
    public class Order : XPObject {
        public Order(Session session) : base(session) { }
        public string Number { get; set; }
        public decimal Amount { get; set; }
    }
    /// <summary>A role of the permission-policy kind: a policy and the type permissions it grants.</summary>
    public class PolicyRole : XPObject, IPermissionPolicyRole {
        /// <summary>
        /// Permissions starts empty here, and GetPermissions returns that same list, so the
        /// permissions added after creation are the ones handed out.
        /// </summary>
        public PolicyRole(Session session) : base(session) { Permissions = new List<IOperationPermission>(); }
        public string Name { get; set; }
        public bool IsAdministrative { get; set; }
        public SecurityPermissionPolicy PermissionPolicy { get; set; }
        public List<IOperationPermission> Permissions { get; private set; }
        public IEnumerable<IOperationPermission> GetPermissions() { return Permissions; }
    }
    /// <summary>
    /// A user for the permission-policy strategy; new users start active with an empty role list,
    /// and Roles exposes that list.
    /// </summary>
    public class PolicyUser : XPObject, IPermissionPolicyUser, ISecurityUser, IAuthenticationStandardUser {
        public PolicyUser(Session session) : base(session) { RoleList = new List<PolicyRole>(); IsActive = true; }
        public string UserName { get; set; }
        public bool IsActive { get; set; }
        public string StoredPassword { get; set; }
        public List<PolicyRole> RoleList { get; private set; }
        public IEnumerable<IPermissionPolicyRole> Roles { get { return RoleList; } }
        /// <summary>
        /// StoredPassword holds what SecurityUserBase.GeneratePassword produced, and the check
        /// compares the entered password against that stored form.
        /// </summary>
        public bool ComparePassword(string password) { return SecurityUserBase.ComparePassword(StoredPassword, password); }
    }

    /// <summary>A document with an attached file (the example's input for 006's property editor).</summary>
    public class Document : XPObject {
        public Document(Session session) : base(session) { }
        public string Title { get; set; }
        public AttachedFile File { get; set; }
    }
    /// <summary>
    /// An IFileData kept in memory: Size is the byte array's length, which is 0 after construction
    /// or Clear.
    /// </summary>
    public class AttachedFile : DevExpress.Persistent.Base.IFileData {
        byte[] content = new byte[0];
        public string FileName { get; set; }
        public int Size { get { return content.Length; } }
        /// <summary>
        /// Copies the stream from its current position to the end into a new array, replacing any
        /// earlier content. For example, the ASCII text loaded below is 20 characters, so Size
        /// becomes 20.
        /// </summary>
        public void LoadFromStream(string fileName, System.IO.Stream stream) { FileName = fileName; var copy = new System.IO.MemoryStream(); stream.CopyTo(copy); content = copy.ToArray(); }
        /// <summary>
        /// Writes the whole content at the target stream's current position; the target is neither
        /// reset nor flushed here.
        /// </summary>
        public void SaveToStream(System.IO.Stream stream) { stream.Write(content, 0, content.Length); }
        public void Clear() { FileName = null; content = new byte[0]; }
    }
    /// <summary>
    /// Used only as the enum value passed to the mobile localization controller.
    /// </summary>
    public enum OrderStatus { Open, Paid, Cancelled }

    static class Program {
        static void Title(string text) { Console.WriteLine(); Console.WriteLine("== " + text); }
        /// <summary>
        /// Each object space gets a new UnitOfWork on the given layer, so data committed through
        /// one is readable through the next.
        /// </summary>
        static IObjectSpace NewObjectSpace(IObjectLayer layer) {
            return new XPObjectSpace(XafTypesInfo.Instance, XpoTypesInfoHelper.GetXpoTypeInfoSource(), () => new UnitOfWork(layer));
        }
        /// <summary>
        /// Builds one PermissionRequest, with an optional target object and member, and prints a
        /// line such as "Write Order (key).Amount: denied", where the key comes from GetKeyValue.
        /// </summary>
        static void Ask(SecurityStrategy security, IObjectSpace objectSpace, Type type, string operation, object target = null, string member = null) {
            bool granted = security.IsGranted(new PermissionRequest(objectSpace, type, operation, target, member));
            Console.WriteLine(string.Format("  {0,-8} {1}{2}{3}: {4}", operation, type.Name, target == null ? "" : " (" + objectSpace.GetKeyValue(target) + ")",
                member == null ? "" : "." + member, granted ? "allowed" : "denied"));
        }
        static void LogOn(SecurityStrategy security, IObjectLayer layer, string userName, string password) {
            // The cast throws InvalidCastException if the strategy's logon parameters are of
            // another kind.
            var parameters = (AuthenticationStandardLogonParameters)security.LogonParameters;
            parameters.UserName = userName;
            parameters.Password = password;
            // A failed logon throws here, before SetInstance, so SecuritySystem keeps whatever
            // instance it had before.
            security.Logon(NewObjectSpace(layer));
            // Installed after the logon so that CurrentUserName, printed next, reads from this
            // strategy.
            SecuritySystem.SetInstance(security);
            Console.WriteLine("Logged on as " + SecuritySystem.CurrentUserName + " (" + security.User.GetType().Name + ")");
        }
        /// <summary>
        /// Registers the entity types before any object space exists, enables the adapters, and
        /// seeds all data in one committed object space. It then runs the two strategies and the
        /// four further demos, returning 0 when none of them throws.
        /// </summary>
        static int Main() {
            foreach(Type type in new[] { typeof(Order), typeof(PolicyRole), typeof(PolicyUser), typeof(SecuritySystemUser), typeof(SecuritySystemRole),
                typeof(SecuritySystemTypePermissionObject), typeof(SecuritySystemMemberPermissionsObject), typeof(SecuritySystemObjectPermissionsObject) }) {
                XafTypesInfo.Instance.RegisterEntity(type);
            }
            IObjectLayer layer = new SimpleObjectLayer();
            // Adapters are enabled before the provider list is printed and before AdapterRequest
            // asks the providers for one.
            SecurityAdapterHelper.Enable();
            Console.WriteLine("017 adapter providers: " + string.Join(", ", IsGrantedAdapter.GetAllAdapterProviders().Select(p => p.GetType().Name))
                + " (" + IsGrantedAdapter.ReloadPermissionStrategy + ")");

            using(IObjectSpace objectSpace = NewObjectSpace(layer)) {
                Order first = objectSpace.CreateObject<Order>();
                first.Number = "A-1"; first.Amount = 100;
                Order second = objectSpace.CreateObject<Order>();
                second.Number = "A-2"; second.Amount = 2500;
                // 028's persistent user with a role whose type permission object allows Read and Write on orders.
                var clerkRole = objectSpace.CreateObject<SecuritySystemRole>();
                clerkRole.Name = "Clerks";
                // The operations are joined with ';' into one string. The returned type permission
                // object's AllowRead, AllowWrite and AllowDelete flags are printed below.
                SecuritySystemTypePermissionObject orders = clerkRole.SetTypePermissions(typeof(Order), SecurityOperations.Read + ";" + SecurityOperations.Write);
                var clerk = objectSpace.CreateObject<SecuritySystemUser>();
                clerk.UserName = "clerk";
                clerk.SetPassword("clerk-pass");
                clerk.Roles.Add(clerkRole);
                Console.WriteLine("Role " + clerkRole.Name + ": type permission on " + orders.Object + " Read=" + orders.AllowRead + " Write=" + orders.AllowWrite
                    + " Delete=" + orders.AllowDelete + "; user " + clerk.UserName + " in roles: " + string.Join(", ", clerk.Roles.Select(r => r.Name)));
                // A permission-policy user: orders readable and creatable, small orders writable, everything else denied by the policy.
                var managerRole = objectSpace.CreateObject<PolicyRole>();
                managerRole.Name = "Managers";
                // Under DenyAllByDefault, any operation the three permissions below do not grant
                // is refused.
                managerRole.PermissionPolicy = SecurityPermissionPolicy.DenyAllByDefault;
                managerRole.Permissions.Add(new TypeOperationStatePermission(typeof(Order), SecurityOperations.Read, true));
                managerRole.Permissions.Add(new TypeOperationStatePermission(typeof(Order), SecurityOperations.Create, true));
                // Of the two seeded orders, Amount 100 meets "[Amount] < 1000" and Amount 2500
                // does not, so the write permission covers only the first.
                managerRole.Permissions.Add(new ObjectOperationStatePermission(typeof(Order), "[Amount] < 1000", SecurityOperations.Write, true));
                var manager = objectSpace.CreateObject<PolicyUser>();
                manager.UserName = "manager";
                // The hash is generated here so that ComparePassword in PolicyUser can check
                // "manager-pass" at logon.
                manager.StoredPassword = SecurityUserBase.GeneratePassword("manager-pass");
                manager.RoleList.Add(managerRole);
                objectSpace.CommitChanges();
            }

            Title("SecuritySystemUser and role (dictionary processor, through 028's PermissionRequestProcessorWrapper)");
            var security = new SecurityStrategyComplex(typeof(SecuritySystemUser), typeof(SecuritySystemRole));
            // The wrong password makes Logon throw; the message is printed and the same strategy
            // then logs on with the right password.
            try { LogOn(security, layer, "clerk", "wrong"); }
            catch(Exception e) { Console.WriteLine("Logon with a wrong password: " + e.Message); }
            LogOn(security, layer, "clerk", "clerk-pass");
            using(IObjectSpace objectSpace = NewObjectSpace(layer)) {
                Order order = objectSpace.GetObjects<Order>().First();
                Ask(security, objectSpace, typeof(Order), SecurityOperations.Read);
                Ask(security, objectSpace, typeof(Order), SecurityOperations.Write, order, "Amount");
                Ask(security, objectSpace, typeof(Order), SecurityOperations.Delete, order);
                Ask(security, objectSpace, typeof(Order), SecurityOperations.Create);
                // Asks whether the logged-on user holds administrative rights, a request not tied
                // to any type or object.
                Console.WriteLine("  administrator: " + security.IsGranted(new AdministrativePermissionRequest()));
            }

            Title("Permission-policy user and role (028's PermissionRequestProcessor)");
            // A second strategy over the policy types; LogOn replaces the SecuritySystem instance
            // with it.
            var policySecurity = new SecurityStrategyComplex(typeof(PolicyUser), typeof(PolicyRole));
            LogOn(policySecurity, layer, "manager", "manager-pass");
            using(IObjectSpace objectSpace = NewObjectSpace(layer)) {
                foreach(Order order in objectSpace.GetObjects<Order>()) {
                    Ask(policySecurity, objectSpace, typeof(Order), SecurityOperations.Read, order);
                    Ask(policySecurity, objectSpace, typeof(Order), SecurityOperations.Write, order, "Amount");
                    Ask(policySecurity, objectSpace, typeof(Order), SecurityOperations.Delete, order);
                }
                Ask(policySecurity, objectSpace, typeof(Order), SecurityOperations.Create);
                // Gives the criteria that restrict which orders this user may read; several
                // criteria are joined with "or" in the printout.
                ISelectDataSecurity selectDataSecurity = policySecurity.CreateSelectDataSecurity(objectSpace);
                Console.WriteLine("  criteria for reading orders: '" + string.Join("' or '", selectDataSecurity.GetObjectCriteria(typeof(Order))) + "'");
                Title("028 DiagnosticTool for Delete on an order");
                // The same Delete request on the first order, explained by the diagnostic tool
                // instead of answered as a single boolean.
                Console.WriteLine(DiagnosticTool.GetDiagnosticInfo(objectSpace, typeof(Order), SecurityOperations.Delete, null, objectSpace.GetObjects<Order>().First()));
            }
            AdapterRequest(policySecurity, layer);
            MatrixRowPopup(layer);
            MobileClientModel();
            MobileApplicationModel();
            return 0;
        }
        /// <summary>017: the registered provider that handles an object space on a simple object layer makes its adapter, which decides a write request on each order.</summary>
        static void AdapterRequest(SecurityStrategyComplex security, IObjectLayer layer) {
            // The provider used is the first registered one whose CanHandle accepts this object
            // space; First throws if none does.
            Title("017 adapter deciding requests (the provider that handles the object space)");
            // The security system's object space (the kind 017's providers look for) over the same layer.
            using(IObjectSpace objectSpace = new DevExpress.ExpressApp.Security.Xpo.XPObjectSpace(XafTypesInfo.Instance, XpoTypesInfoHelper.GetXpoTypeInfoSource(), () => new UnitOfWork(layer))) {
                ISecurityAdapterProvider provider = IsGrantedAdapter.GetAllAdapterProviders().First(p => p.CanHandle(objectSpace));
                ISecurityAdapter adapter = provider.CreateSecurityAdapter();
                ((ISupportPermissions)adapter).PermissionDictionary = ((ISupportCreatePermissions)provider).CreatePermissionDictionary(objectSpace, security.UserType, security.UserId);
                Console.WriteLine("  " + provider.GetType().Name + " -> " + adapter.GetType().Name);
                IRequestSecurity requestSecurity = security.CreateSelectDataSecurity(objectSpace);
                foreach(Order order in objectSpace.GetObjects<Order>()) {
                    bool handled;
                    // When handled comes back false the adapter did not decide the request, and
                    // the line is marked "(not handled)".
                    bool granted = adapter.IsGranted(requestSecurity, objectSpace, typeof(Order), order, "Amount", SecurityOperations.Write, out handled);
                    Console.WriteLine("  Write Order (" + order.Number + ", " + order.Amount + ").Amount: " + (granted ? "allowed" : "denied") + (handled ? "" : " (not handled)"));
                }
            }
        }
        /// <summary>028: a matrix row opened from its list shows the row's type permission in a modal popup; the host's strategy prints the mode the popup opens in.</summary>
        static void MatrixRowPopup(IObjectLayer layer) {
            // Registers the matrix item type and uses a plain application whose modal strategy
            // prints the popup's mode. The row wraps the first stored type permission object, one
            // of which was seeded in Main.
            Title("028 permission matrix row opened in its popup");
            XafTypesInfo.Instance.RegisterEntity(typeof(TypePermissionMatrixItem));
            var application = new XafApplication();
            application.ShowViewStrategy = new ModalShowViewStrategy(application);
            using(IObjectSpace objectSpace = NewObjectSpace(layer)) {
                var row = new TypePermissionMatrixItem(objectSpace.GetObjects<SecuritySystemTypePermissionObject>().First());
                var processController = new DevExpress.ExpressApp.SystemModule.ListViewProcessCurrentObjectController();
                var frame = new Frame(application);
                // Both controllers are registered before AssignControllers and SetView, so they
                // are attached when the list view arrives.
                frame.RegisterController(new Controller[] { processController, new ListViewProcessMatrixTypePermissionObjectController() });
                frame.AssignControllers();
                frame.SetView(application.CreateListView(objectSpace, typeof(TypePermissionMatrixItem)));
                // Processes the row as the list's current object, with no action passed, which
                // leads to the popup being shown through the strategy above.
                processController.ProcessCurrentObject(new DevExpress.ExpressApp.Actions.SimpleActionExecuteEventArgs(null, row));
            }
        }
        /// <summary>Shows a modal view as a blocking popup would: what the user sees is the view as it is when shown.</summary>
        class ModalShowViewStrategy : ShowViewStrategyBase {
            public ModalShowViewStrategy(XafApplication application) : base(application) { }
            protected override void ShowViewInModalWindow(DevExpress.ExpressApp.Actions.ShowViewParameters parameters, ShowViewSource showViewSource) {
                // Printed before the base call, so the line shows the mode the view has at the
                // moment it is shown.
                Console.WriteLine("  popup " + parameters.CreatedView.Id + " opens in " + ((DetailView)parameters.CreatedView).ViewEditMode + " mode");
                base.ShowViewInModalWindow(parameters, showViewSource);
            }
        }
        /// <summary>The mobile application itself: 054's MobileApplication is set up with the mobile system module and builds its client application model.</summary>
        static void MobileApplicationModel() {
            // Sets the application up first, so its module list and main window exist before the
            // client model is requested.
            Title("Mobile application (054's MobileApplication and its model builder)");
            var application = new HostMobileApplication();
            application.Setup();
            Console.WriteLine("  modules: " + string.Join(", ", application.Modules.Select(m => m.GetType().Name)));
            // While the client model is built, 005's localization controller turns values into keys; the module collects their texts.
            application.CustomizeApplicationConfig += (sender, e) => {
                var localization = application.MainWindow.GetController<DevExpress.ExpressApp.Localization.Mobile.Controllers.LocalizationController>();
                var status = new DevExpress.ExpressApp.Mobile.Localization.LocalizeEnumValueEventArgs(typeof(OrderStatus), OrderStatus.Paid, "Paid");
                localization.ApplyItemLocalization(status);
                Console.WriteLine("  005: OrderStatus.Paid shown as " + status.LocalizedValue);
                localization.RegisterCustomLocalizedValueDelegate("##Greeting##", () => "Bem-vindo, " + application.ApplicationName);
            };
            var config = application.GetClientApplicationModel("http://127.0.0.1/odata");
            Console.WriteLine(DevExpress.ExpressApp.Mobile.Services.JsonSerializationHelper.Serialize(config));
            Title("006 file attachment (FileAttachmentsMobileModule's editor for IFileData members)");
            var file = new AttachedFile();
            file.LoadFromStream("invoice-A-1.pdf", new System.IO.MemoryStream(System.Text.Encoding.ASCII.GetBytes("%PDF-1.4 invoice A-1")));
            var document = new Document(new Session(new SimpleObjectLayer())) { Title = "Invoice A-1", File = file };
            // The editor type is looked up for AttachedFile. CreateInstance then needs a
            // constructor taking the object type and the model item, and throws if there is none.
            Type editorType = application.EditorDescriptors.FindPropertyEditorType(typeof(AttachedFile));
            var editor = (DevExpress.ExpressApp.Mobile.Editors.MobilePropertyEditor)Activator.CreateInstance(editorType, typeof(Document), FileItem(application));
            // The editor is set up with a client model manager for the document's detail view, and
            // its control is created before AllowEdit and the control are printed.
            editor.Setup(new DevExpress.ExpressApp.Mobile.ClientModelManager("Document_DetailView"));
            editor.CreateControl();
            Console.WriteLine("  " + document.Title + ": " + document.File.FileName + " (" + document.File.Size + " bytes) shown by " + editorType.Name + ", editable: " + editor.AllowEdit.ResultValue);
            Console.WriteLine("  " + DevExpress.ExpressApp.Mobile.Services.JsonSerializationHelper.Serialize(new object[] { editor.Control, editor.ClientModelManager.Properties.Values }));
            // Prints only the additional PhoneGap plugins whose names contain
            // "cordova-plugin-file".
            Console.WriteLine("  phone plugins: " + string.Join(" ", application.AdditionalPhoneGapPlugins.Where(p => p.Contains("cordova-plugin-file"))));
        }
        /// <summary>The model item of the document's File member, as a detail view of the mobile application holds it.</summary>
        static IModelPropertyEditor FileItem(XafApplication application) {
            // Reuses the view's "File" item when there is one and otherwise adds it; PropertyName
            // is set in both cases.
            var modelView = (IModelDetailView)application.FindModelView("Document_DetailView");
            var item = (IModelPropertyEditor)modelView.Items["File"] ?? ((ModelNode)modelView.Items).AddNode<IModelPropertyEditor>("File");
            item.PropertyName = "File";
            return item;
        }
        class HostMobileApplication : DevExpress.ExpressApp.Mobile.MobileApplication {
            public HostMobileApplication() { ApplicationName = "OrdersMobile"; }
            /// <summary>
            /// Adds the mobile system module, the mobile localization and file attachment modules,
            /// and the module that exports Document.
            /// </summary>
            protected override void AddModules(ModuleList modules) {
                modules.Add(new DevExpress.ExpressApp.Mobile.SystemModule.SystemMobileModule());
                modules.Add(new DevExpress.ExpressApp.Localization.Mobile.LocalizationMobileModule());
                modules.Add(new DevExpress.ExpressApp.FileAttachments.Mobile.FileAttachmentsMobileModule());
                modules.Add(new DocumentsModule());
            }
        }
        class DocumentsModule : ModuleBase {
            /// <summary>
            /// Exporting Document gives the application model the Document_DetailView that FileItem
            /// looks up.
            /// </summary>
            protected override IEnumerable<Type> GetDeclaredExportedTypes() { return new[] { typeof(Document) }; }
        }
        /// <summary>The mobile half so far: 054's view model manager declares a view's properties and data source and serializes its components.</summary>
        static void MobileClientModel() {
            // Builds a view model and a form by hand, with no application, then serializes the
            // data sources, properties and form in one call.
            Title("Mobile client model (054's ViewModelManager, components and JsonSerializationHelper)");
            var viewModel = new DevExpress.ExpressApp.Mobile.ViewModelManager();
            var store = new DevExpress.ExpressApp.Mobile.MobileModel.ODataStore { Id = "Order", Url = "/odata/Order", Key = "Oid", KeyType = "Guid" };
            // The data source name is mapped to the store's id, while the CurrentObject parameter
            // holds the store itself; the bindings below use paths that start from CurrentObject.
            viewModel.RegisterDataSource("listViewDataSource", store.Id);
            viewModel.RegisterParameter("CurrentObject", store);
            var form = new DevExpress.ExpressApp.Mobile.MobileModel.Form { Id = "Order_DetailView", Items = new List<DevExpress.ExpressApp.Mobile.MobileModel.Component>() };
            form.Components.Add(new DevExpress.ExpressApp.Mobile.MobileModel.Input { Id = "Number", Value = viewModel.BindToModel("CurrentObject.Number") });
            // Amount is bound with the null-checking variant, while Number above uses the plain
            // binding.
            form.Components.Add(new DevExpress.ExpressApp.Mobile.MobileModel.NumberBox { Id = "Amount", Value = viewModel.BindToModelCheckForNull("CurrentObject.Amount") });
            Console.WriteLine(DevExpress.ExpressApp.Mobile.Services.JsonSerializationHelper.Serialize(new object[] { viewModel.DataSources.Values, viewModel.Properties.Values, form }));
        }
    }
}
