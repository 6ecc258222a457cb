// Stand-in for the outside framework's application and modules: the application gathers the modules' types and controllers and builds the model.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Updating;

namespace DevExpress.ExpressApp {
    public class ModuleTypeList : List<Type> {
        public ModuleTypeList(params Type[] moduleTypes) : base(moduleTypes) { }
    }
    public class ModuleList : List<ModuleBase> {
        public T FindModule<T>() where T : ModuleBase { return this.OfType<T>().FirstOrDefault(); }
        public ModuleBase FindModule(Type moduleType) { return this.FirstOrDefault(m => moduleType.IsInstanceOfType(m)); }
    }
    /// <summary>A module lists its controllers, its business types and the modules it needs, and may change the types info and the model.</summary>
    public partial class ModuleBase : Component {
        public XafApplication Application { get; private set; }
        public virtual void Setup(XafApplication application) { Application = application; }
        protected virtual IEnumerable<Type> GetRegularTypes() { return Type.EmptyTypes; }
        protected virtual IEnumerable<Type> GetDeclaredControllerTypes() { return Type.EmptyTypes; }
        protected virtual IEnumerable<Type> GetDeclaredExportedTypes() { return Type.EmptyTypes; }
        protected virtual ModuleTypeList GetRequiredModuleTypesCore() { return new ModuleTypeList(); }
        public IEnumerable<Type> GetControllerTypes() { return GetDeclaredControllerTypes() ?? Type.EmptyTypes; }
        public IEnumerable<Type> GetExportedTypes() { return GetDeclaredExportedTypes() ?? Type.EmptyTypes; }
        public IEnumerable<Type> GetRegularTypesList() { return GetRegularTypes() ?? Type.EmptyTypes; }
        public ModuleTypeList RequiredModuleTypes { get { return GetRequiredModuleTypesCore() ?? new ModuleTypeList(); } }
        public virtual void CustomizeTypesInfo(ITypesInfo typesInfo) { }
        public virtual void AddGeneratorUpdaters(ModelNodesGeneratorUpdaters updaters) { }
        public virtual void ExtendModelInterfaces(ModelInterfaceExtenders extenders) { }
        public virtual IEnumerable<ModuleUpdater> GetModuleUpdaters(IObjectSpace objectSpace, Version versionFromDB) { return ModuleUpdater.EmptyModuleUpdaters; }
        protected virtual void RegisterEditorDescriptors(EditorDescriptorsFactory editorDescriptorsFactory) { }
        internal void RegisterEditors(EditorDescriptorsFactory factory) { RegisterEditorDescriptors(factory); }
    }
    public class LogonEventArgs : EventArgs {
        public LogonEventArgs(object logonParameters) { LogonParameters = logonParameters; }
        public object LogonParameters { get; private set; }
    }
    public class CreateCustomLogonWindowControllersEventArgs : EventArgs {
        public CreateCustomLogonWindowControllersEventArgs() { Controllers = new List<Controller>(); }
        public List<Controller> Controllers { get; private set; }
    }
    /// <summary>The host: it sets the modules up (required ones first), builds the types info and the model, logs on and makes frames with the modules' controllers.</summary>
    public partial class XafApplication : Component {
        readonly ModuleList modules = new ModuleList();
        protected readonly List<IObjectSpaceProvider> objectSpaceProviders = new List<IObjectSpaceProvider>();
        IModelApplication model;
        bool isSetUp;
        public XafApplication() { ApplicationName = GetType().Name; EditorDescriptors = new EditorDescriptorsFactory(); }
        public string ApplicationName { get; set; }
        public ModuleList Modules { get { return modules; } }
        public ITypesInfo TypesInfo { get { return XafTypesInfo.Instance; } }
        public IList<IObjectSpaceProvider> ObjectSpaceProviders { get { return objectSpaceProviders; } }
        public ISecurityStrategyBase Security { get; set; }
        public EditorDescriptorsFactory EditorDescriptors { get; private set; }
        public IModelApplication Model { get { return model; } }
        public event EventHandler<LogonEventArgs> LoggedOn;
        public event EventHandler LoggedOff;
        public event EventHandler<CreateCustomLogonWindowControllersEventArgs> CreateCustomLogonWindowControllers;
        public event EventHandler<CreateCustomObjectSpaceProviderEventArgs> CreateCustomObjectSpaceProvider;
        /// <summary>Overridden by an application to add its modules before Setup runs.</summary>
        protected virtual void AddModules(ModuleList modules) { }
        public void Setup() {
            if(isSetUp) return;
            AddModules(modules);
            var ordered = new ModuleList();
            foreach(ModuleBase module in modules.ToList()) AddWithRequired(module, ordered);
            modules.Clear();
            modules.AddRange(ordered);
            if(objectSpaceProviders.Count == 0) {
                var args = new CreateCustomObjectSpaceProviderEventArgs();
                if(CreateCustomObjectSpaceProvider != null) CreateCustomObjectSpaceProvider(this, args);
                if(args.ObjectSpaceProvider != null) objectSpaceProviders.Add(args.ObjectSpaceProvider);
            }
            foreach(ModuleBase module in modules) module.Setup(this);
            foreach(ModuleBase module in modules) {
                foreach(Type type in module.GetExportedTypes()) TypesInfo.RegisterEntity(type);
                foreach(Type type in module.GetRegularTypesList()) {
                    if(type.IsDefined(typeof(DomainLogicAttribute), false)) ModelNodeFactory.RegisterDomainLogic(type);
                }
            }
            foreach(ModuleBase module in modules) module.CustomizeTypesInfo(TypesInfo);
            foreach(ModuleBase module in modules) module.RegisterEditors(EditorDescriptors);
            var extenders = new ModelInterfaceExtenders();
            var updaters = new ModelNodesGeneratorUpdaters();
            foreach(ModuleBase module in modules) {
                module.ExtendModelInterfaces(extenders);
                module.AddGeneratorUpdaters(updaters);
            }
            model = (IModelApplication)ModelApplicationCreator.CreateModel(typeof(IModelApplication), extenders, updaters);
            model.Title = ApplicationName;
            isSetUp = true;
            OnSetupComplete();
        }
        void AddWithRequired(ModuleBase module, ModuleList ordered) {
            if(ordered.Contains(module)) return;
            foreach(Type requiredType in module.RequiredModuleTypes) {
                ModuleBase required = ordered.FindModule(requiredType) ?? modules.FindModule(requiredType) ?? (ModuleBase)Activator.CreateInstance(requiredType);
                AddWithRequired(required, ordered);
            }
            ordered.Add(module);
        }
        /// <summary>Every module must be set up and have a model.</summary>
        public void CheckCompatibility() {
            if(IsCompatibilityChecked) return;
            CheckCompatibilityCore();
            IsCompatibilityChecked = true;
        }
        protected virtual void CheckCompatibilityCore() {
            // In this stub the check only asks whether Setup has run and built a model, unlike the
            // real XafApplication, whose compatibility check also compares the application's
            // module versions with the versions stored in the database.
            if(!isSetUp || model == null) throw new InvalidOperationException("The application is not set up: call Setup first.");
        }
        public IObjectSpace CreateObjectSpace() {
            if(objectSpaceProviders.Count == 0) throw new InvalidOperationException("The application has no object space provider.");
            return objectSpaceProviders[0].CreateObjectSpace();
        }
        public IEnumerable<Type> GetControllerTypes() { return modules.SelectMany(m => m.GetControllerTypes()).Distinct(); }
        /// <summary>Creates the modules' controllers for a new frame.</summary>
        public IList<Controller> CreateControllers() {
            return GetControllerTypes().Where(t => !t.IsAbstract && t.GetConstructor(Type.EmptyTypes) != null)
                .Select(t => (Controller)Activator.CreateInstance(t)).ToList();
        }
        public Window CreateWindow(bool isMain) {
            var window = new Window(this, isMain);
            foreach(Controller controller in CreateControllers()) window.RegisterController(controller);
            window.AssignControllers();
            return window;
        }
        public Frame CreateFrame() {
            var frame = new Frame(this);
            foreach(Controller controller in CreateControllers()) frame.RegisterController(controller);
            frame.AssignControllers();
            return frame;
        }
        public Window CreateLogonWindow() {
            var args = new CreateCustomLogonWindowControllersEventArgs();
            if(CreateCustomLogonWindowControllers != null) CreateCustomLogonWindowControllers(this, args);
            var window = new Window(this, false);
            foreach(Controller controller in args.Controllers) window.RegisterController(controller);
            window.AssignControllers();
            return window;
        }
        public DetailView CreateDetailView(IObjectSpace objectSpace, object obj) {
            ITypeInfo typeInfo = TypesInfo.FindTypeInfo(obj.GetType());
            var view = new DetailView(GetDefaultDetailViewId(obj) ?? typeInfo.Name + "_DetailView", objectSpace, obj);
            view.Application = this;
            OnDetailViewCreated(view);
            return view;
        }
        public ListView CreateListView(IObjectSpace objectSpace, Type objectType) {
            var view = new ListView(TypesInfo.FindTypeInfo(objectType).Name + "_ListView", objectSpace, objectType);
            view.Application = this;
            return view;
        }
        /// <summary>Checks the logon parameters through the security system, if there is one, then raises LoggedOn.</summary>
        /// <summary>Checks the logon parameters through the security system, if there is one, then raises LoggedOn; a refused logon goes to OnLogonFailed.</summary>
        public void Logon() {
            CheckCompatibility();
            object logonParameters = Security != null ? Security.LogonParameters : null;
            if(Security != null) {
                try {
                    using(IObjectSpace objectSpace = CreateObjectSpace()) Security.Logon(objectSpace);
                }
                catch(Exception e) {
                    if(!OnLogonFailed(logonParameters, e)) throw;
                    return;
                }
            }
            IsLoggedOn = true;
            if(LoggedOn != null) LoggedOn(this, new LogonEventArgs(logonParameters));
        }
        public bool IsLoggedOn { get; private set; }
        public virtual void LogOff() {
            if(!IsLoggedOn) return;
            // A LoggingOff handler that sets Cancel does not stop the logoff in this stub, because
            // the arguments are never read back, unlike the real XafApplication, where a cancelled
            // LoggingOff keeps the user logged on.
            OnLoggingOff(new LoggingOffEventArgs(Security != null ? Security.LogonParameters : null, true));
            if(Security != null) Security.Logoff();
            OnLoggedOff();
        }
        protected virtual void OnLoggedOff() {
            IsLoggedOn = false;
            if(LoggedOff != null) LoggedOff(this, EventArgs.Empty);
        }
        protected override void Dispose(bool disposing) {
            if(disposing) DisposeCore();
            base.Dispose(disposing);
        }
        protected virtual void DisposeCore() {
            foreach(ModuleBase module in modules) module.Dispose();
        }
    }
    public class CreateCustomObjectSpaceProviderEventArgs : EventArgs {
        public IObjectSpaceProvider ObjectSpaceProvider { get; set; }
    }
}

namespace DevExpress.ExpressApp.Updating {
    /// <summary>Updates the database of one module from a stored version.</summary>
    public abstract class ModuleUpdater {
        public static readonly IEnumerable<ModuleUpdater> EmptyModuleUpdaters = new ModuleUpdater[0];
        protected ModuleUpdater(IObjectSpace objectSpace, Version currentDBVersion) {
            ObjectSpace = objectSpace;
            CurrentDBVersion = currentDBVersion;
        }
        public IObjectSpace ObjectSpace { get; private set; }
        public Version CurrentDBVersion { get; private set; }
        public virtual void UpdateDatabaseAfterUpdateSchema() { }
    }
}

namespace DevExpress.ExpressApp.Editors {
    /// <summary>Which property editor shows values of a type, by alias.</summary>
    public class EditorDescriptorsFactory {
        readonly Dictionary<string, KeyValuePair<Type, bool>> aliases = new Dictionary<string, KeyValuePair<Type, bool>>();
        readonly Dictionary<string, Dictionary<Type, Type>> editors = new Dictionary<string, Dictionary<Type, Type>>();
        public void RegisterPropertyEditorAlias(string alias, Type elementType, bool isDefaultAlias) {
            aliases[alias] = new KeyValuePair<Type, bool>(elementType, isDefaultAlias);
        }
        public void RegisterPropertyEditor(string alias, Type elementType, Type editorType, bool isDefaultEditor) {
            Dictionary<Type, Type> byType;
            if(!editors.TryGetValue(alias, out byType)) {
                byType = new Dictionary<Type, Type>();
                editors.Add(alias, byType);
            }
            byType[elementType] = editorType;
        }
        /// <summary>The editor of the default alias whose element type fits the value type.</summary>
        public Type FindPropertyEditorType(Type valueType) {
            foreach(var alias in aliases.Where(a => a.Value.Value && a.Value.Key.IsAssignableFrom(valueType))) {
                Dictionary<Type, Type> byType;
                if(editors.TryGetValue(alias.Key, out byType)) {
                    foreach(var pair in byType) if(pair.Key.IsAssignableFrom(valueType)) return pair.Value;
                }
            }
            return null;
        }
    }
}
