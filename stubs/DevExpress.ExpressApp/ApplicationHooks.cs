// Stand-in for the outside framework's application hooks, controllers manager, model manager, collection sources, editor bases and system controllers that the mobile fragment 054 builds on (plain host behaviour).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Core;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Layout;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp {
    public enum DatabaseUpdateMode { Never, UpdateDatabaseAlways, UpdateOldDatabase }
    public class ViewCreatingEventArgs : EventArgs {
        public ViewCreatingEventArgs(string viewId, IObjectSpace objectSpace) { ViewID = viewId; ObjectSpace = objectSpace; }
        public string ViewID { get; private set; }
        public IObjectSpace ObjectSpace { get; private set; }
        public View View { get; set; }
    }
    public class LoggingOffEventArgs : CancelEventArgs {
        public LoggingOffEventArgs(object logonParameters, bool canCancel) { LogonParameters = logonParameters; CanCancel = canCancel; }
        public object LogonParameters { get; private set; }
        public bool CanCancel { get; private set; }
    }
    public class CustomizeLanguageEventArgs : EventArgs {
        public CustomizeLanguageEventArgs(string languageName, string userLanguageName, string preferredLanguageName) {
            LanguageName = languageName;
            UserLanguageName = userLanguageName;
            PreferredLanguageName = preferredLanguageName;
        }
        public string LanguageName { get; set; }
        public string UserLanguageName { get; private set; }
        public string PreferredLanguageName { get; private set; }
    }
    /// <summary>Where logon parameters are kept between runs; here in memory by key.</summary>
    public class SettingsStorage {
        readonly Dictionary<string, string> values = new Dictionary<string, string>();
        public virtual string LoadOption(string optionPath, string optionName) {
            string value;
            return values.TryGetValue(optionPath + "/" + optionName, out value) ? value : null;
        }
        public virtual void SaveOption(string optionPath, string optionName, string optionValue) { values[optionPath + "/" + optionName] = optionValue; }
    }
    public static class PathHelper {
        /// <summary>The folder of the running program.</summary>
        public static string GetApplicationFolder() { return AppDomain.CurrentDomain.BaseDirectory; }
    }
    public partial class XafApplication {
        ControllersManager controllersManager;
        ApplicationModelManager modelManager;
        EditorsFactory editorFactory;
        public CheckCompatibilityType CheckCompatibilityType { get; set; }
        public DatabaseUpdateMode DatabaseUpdateMode { get; set; }
        public bool OptimizedControllersCreation { get; set; }
        protected virtual bool IsCompatibilityChecked { get; set; }
        protected int MaxLogonAttemptCount { get; set; }
        protected virtual bool IsSharedModel { get { return false; } }
        /// <summary>
        /// This stub always gives null, unlike the real XafApplication, which returns its main
        /// window once that window has been created and shown.
        /// </summary>
        public virtual Window MainWindow { get { return null; } }
        public event EventHandler<LoggingOffEventArgs> LoggingOff;
        public event EventHandler<ViewCreatingEventArgs> ViewCreating;
        public event EventHandler<CustomizeLanguageEventArgs> CustomizeLanguage;
        public EditorsFactory EditorFactory {
            get { return editorFactory ?? (editorFactory = new EditorsFactory(EditorDescriptors)); }
            set { editorFactory = value; }
        }
        public ControllersManager ControllersManager { get { return controllersManager ?? (controllersManager = CreateControllersManager()); } }
        public ApplicationModelManager ModelManager {
            get {
                if(modelManager == null && CanLoadTypesInfo()) modelManager = CreateModelManager(Modules.SelectMany(m => m.GetExportedTypes()));
                return modelManager;
            }
        }
        protected virtual void OnSetupComplete() { EnsureShowViewStrategy(); }
        protected void EnsureShowViewStrategy() { if(ShowViewStrategy == null) ShowViewStrategy = CreateShowViewStrategy(); }
        protected virtual ShowViewStrategyBase CreateShowViewStrategy() { return new ShowViewStrategyBase(this); }
        protected virtual ControllersManager CreateControllersManager() { return new ControllersManager(); }
        protected virtual bool CanLoadTypesInfo() { return true; }
        protected virtual ApplicationModelManager CreateModelManager(IEnumerable<Type> boModelTypes) { return new ApplicationModelManager(this, boModelTypes); }
        protected virtual void LoadUserDifferences() { }
        protected virtual ModelDifferenceStore CreateModelDifferenceStoreCore() { return null; }
        protected virtual SettingsStorage CreateLogonParameterStoreCore() { return new SettingsStorage(); }
        protected virtual string GetTraceLogDirectory() { return PathHelper.GetApplicationFolder(); }
        protected virtual LayoutManager CreateLayoutManagerCore(bool simple) { return new LayoutManager(); }
        public LayoutManager CreateLayoutManager(bool simple) { return CreateLayoutManagerCore(simple); }
        protected virtual IFrameTemplate CreateDefaultTemplate(TemplateContext context) { return null; }
        public IFrameTemplate CreateTemplate(TemplateContext context) { return CreateDefaultTemplate(context); }
        protected virtual Window CreateWindowCore(TemplateContext context, ICollection<Controller> controllers, bool isMain, bool activateControllersImmediately) {
            return new Window(this, context, controllers, isMain, activateControllersImmediately);
        }
        /// <summary>A window of that context with the given controllers, plus the modules' controllers when asked for.</summary>
        public Window CreateWindow(TemplateContext context, ICollection<Controller> controllers, bool createAllControllers, bool isMain, View view = null) {
            var list = new List<Controller>(controllers ?? new Controller[0]);
            if(createAllControllers) list.AddRange(CreateControllers().Where(c => !list.Any(l => l.GetType() == c.GetType())));
            return CreateWindowCore(context, list, isMain, true);
        }
        public Window CreateWindow(TemplateContext context, ICollection<Controller> controllers, bool isMain) { return CreateWindow(context, controllers, true, isMain); }
        /// <summary>A lookup view's window context stays; other views keep the context asked for.</summary>
        protected TemplateContext CalculateContext(TemplateContext context, string viewID) {
            return context == TemplateContext.Undefined ? TemplateContext.View : context;
        }
        protected virtual bool OnLogonFailed(object logonParameters, Exception e) { return false; }
        protected virtual void OnLoggingOff(LoggingOffEventArgs args) { if(LoggingOff != null) LoggingOff(this, args); }
        protected virtual void OnViewCreating(ViewCreatingEventArgs args) { if(ViewCreating != null) ViewCreating(this, args); }
        protected virtual void OnCustomizeLanguage(CustomizeLanguageEventArgs args) { if(CustomizeLanguage != null) CustomizeLanguage(this, args); }
        /// <summary>Lets CustomizeLanguage pick the language of the model (the current UI culture by default).</summary>
        protected void InitializeLanguage() {
            string culture = System.Globalization.CultureInfo.CurrentUICulture.Name;
            var args = new CustomizeLanguageEventArgs(culture, culture, culture);
            OnCustomizeLanguage(args);
            CurrentLanguage = args.LanguageName;
        }
        public string CurrentLanguage { get; private set; }
        protected virtual bool UseNestedObjectSpace(Frame sourceFrame, TargetWindow targetWindow, Type objectType) { return sourceFrame != null && targetWindow != TargetWindow.NewWindow; }
        protected virtual LogonController CreateLogonController() { return CreateController<LogonController>(); }
        /// <summary>The controllers of the logon window: the logon controller.</summary>
        protected virtual List<Controller> CreateLogonWindowControllers() {
            return new List<Controller> { CreateLogonController() };
        }
        /// <summary>A popup action that shows the logon parameters in a detail view.</summary>
        protected PopupWindowShowAction CreateLogonAction() {
            var action = new PopupWindowShowAction(null, "Logon", Persistent.Base.PredefinedCategory.PopupActions.ToString());
            action.CustomizePopupWindowParams += (s, e) => {
                object logonParameters = SecuritySystem.LogonParameters;
                if(logonParameters == null) return;
                IObjectSpace objectSpace = CreateObjectSpace(logonParameters.GetType());
                e.View = CreateDetailView(objectSpace, logonParameters);
                e.Context = TemplateContext.PopupWindow;
            };
            return action;
        }
        public IObjectSpace CreateObjectSpace(Type objectType) {
            // The object type is ignored here, so the first provider always serves, unlike the
            // real XafApplication, which with several object space providers picks the one that
            // handles the given type.
            IObjectSpaceProvider provider = objectSpaceProviders.FirstOrDefault();
            if(provider == null) throw new InvalidOperationException("The application has no object space provider.");
            return provider.CreateObjectSpace();
        }
        public IModelView FindModelView(string viewId) { return Model != null ? Model.Views[viewId] : null; }
        public string FindDetailViewId(object obj, IModelView sourceView) {
            if(obj == null) return null;
            // This stub ignores sourceView and the model and only appends "_DetailView" to the
            // type name, unlike the real XafApplication, which looks up the class's default detail
            // view in the application model.
            ITypeInfo typeInfo = TypesInfo.FindTypeInfo(obj.GetType());
            return typeInfo != null ? typeInfo.Name + "_DetailView" : null;
        }
        public string FindListViewId(Type type) {
            ITypeInfo typeInfo = TypesInfo.FindTypeInfo(type);
            return typeInfo != null ? typeInfo.Name + "_ListView" : null;
        }
        /// <summary>A list view over the collection source's objects.</summary>
        public ListView CreateListView(IModelListView modelView, CollectionSourceBase collectionSource, bool isRoot) {
            Type type = collectionSource != null ? collectionSource.ObjectTypeInfo.Type : modelView.ModelClass.TypeInfo.Type;
            var view = new ListView(modelView != null ? modelView.Id : FindListViewId(type), collectionSource != null ? collectionSource.ObjectSpace : CreateObjectSpace(type), type);
            view.Application = this;
            view.Model = modelView;
            view.IsRoot = isRoot;
            view.CollectionSource = collectionSource ?? new CollectionSource(view.ObjectSpace, type);
            return view;
        }
        public CollectionSourceMode DefaultCollectionSourceMode { get; set; }
        /// <summary>A detail view of the object for the model's view.</summary>
        public DetailView CreateDetailView(IObjectSpace objectSpace, IModelDetailView modelView, bool isRoot, object obj) {
            object target = obj ?? objectSpace.CreateObject(modelView.ModelClass.TypeInfo.Type);
            DetailView view = CreateDetailView(objectSpace, target, isRoot);
            view.Model = modelView;
            view.IsRoot = isRoot;
            return view;
        }
        public CollectionSourceBase CreateCollectionSource(IObjectSpace objectSpace, Type objectType, string listViewId) { return new CollectionSource(objectSpace, objectType); }
        public CollectionSourceBase CreateCollectionSource(IObjectSpace objectSpace, Type objectType, string listViewId, CollectionSourceDataAccessMode dataAccessMode, CollectionSourceMode mode) {
            // The listViewId and mode arguments are ignored in this stub, so every source is built
            // in Normal mode, unlike the real XafApplication, which passes the requested
            // collection source mode on to the collection source it creates.
            return new CollectionSource(objectSpace, objectType) { DataAccessMode = dataAccessMode };
        }
        protected virtual PropertyCollectionSource CreatePropertyCollectionSourceCore(IObjectSpace objectSpace, Type masterObjectType, object masterObject, IMemberInfo memberInfo, CollectionSourceDataAccessMode dataAccessMode, CollectionSourceMode mode) {
            return new PropertyCollectionSource(objectSpace, masterObjectType, masterObject, memberInfo, dataAccessMode, mode);
        }
        public PropertyCollectionSource CreatePropertyCollectionSource(IObjectSpace objectSpace, Type masterObjectType, object masterObject, IMemberInfo memberInfo, string listViewId) {
            return CreatePropertyCollectionSourceCore(objectSpace, masterObjectType, masterObject, memberInfo, CollectionSourceDataAccessMode.Client, CollectionSourceMode.Normal);
        }
    }
}

namespace DevExpress.ExpressApp.Core {
    /// <summary>Creates controllers: a fresh instance of the source controller's type.</summary>
    public class ControllersManager {
        protected virtual Controller CreateController(Controller sourceController, IModelApplication modelApplication) {
            return (Controller)Activator.CreateInstance(sourceController.GetType());
        }
        public T CreateController<T>() where T : Controller, new() { return (T)CreateController(new T(), null); }
    }
    /// <summary>Builds and keeps the application model made from the modules and the business types.</summary>
    public class ApplicationModelManager {
        readonly XafApplication application;
        public ApplicationModelManager(XafApplication application, IEnumerable<Type> boModelTypes) {
            this.application = application;
            BoModelTypes = boModelTypes.ToList();
            NeedCollectCustomMembersFromModel = true;
        }
        public IList<Type> BoModelTypes { get; private set; }
        public bool NeedCollectCustomMembersFromModel { get; set; }
        /// <summary>The model that all users share (the application's model).</summary>
        public ModelApplicationBase GetUnchangeableModel() { return application.Model as ModelApplicationBase; }
    }
}

namespace DevExpress.ExpressApp.Model.Core {
    /// <summary>Keeps model differences (the user's or the application's) somewhere.</summary>
    public abstract class ModelDifferenceStore {
        public abstract string Name { get; }
        public abstract void Load(ModelApplicationBase model);
        public virtual void Save(ModelApplicationBase model) { }
    }
    /// <summary>Model differences in a file of the folder.</summary>
    public class FileModelStore : ModelDifferenceStore {
        public FileModelStore(string folder, string name) { Folder = folder; FileName = name; }
        public string Folder { get; private set; }
        public string FileName { get; private set; }
        public override string Name { get { return Path.Combine(Folder, FileName + ".xafml"); } }
        /// <summary>
        /// Loading does nothing in this stub, so the model gets no differences, unlike the real
        /// FileModelStore, which reads the model differences from the .xafml file in the folder
        /// into the model.
        /// </summary>
        public override void Load(ModelApplicationBase model) { }
    }
    public class ModelMultipleMasterStoreItem {
        public ModelNode Master { get; set; }
        public IList<ModelNode> Layers { get; } = new List<ModelNode>();
    }
    /// <summary>Where the layers of a model that has several masters are kept; a process-wide instance.</summary>
    public class ModelMultipleMasterStore {
        readonly Dictionary<ModelNode, ModelMultipleMasterStoreItem> store = new Dictionary<ModelNode, ModelMultipleMasterStoreItem>();
        public static ModelMultipleMasterStore Instance { get; set; }
        protected virtual Dictionary<ModelNode, ModelMultipleMasterStoreItem> MasterStore { get { return store; } }
        public ModelMultipleMasterStoreItem GetItem(ModelNode node) {
            ModelMultipleMasterStoreItem item;
            if(!MasterStore.TryGetValue(node, out item)) {
                item = new ModelMultipleMasterStoreItem { Master = node };
                MasterStore.Add(node, item);
            }
            return item;
        }
    }
}

namespace DevExpress.ExpressApp {
    public enum CollectionSourceMode { Normal, Proxy }
    /// <summary>The objects that a list view shows: a type in an object space, narrowed by named criteria.</summary>
    public abstract class CollectionSourceBase : IDisposable {
        readonly Dictionary<string, CriteriaOperator> criteria = new Dictionary<string, CriteriaOperator>();
        protected CollectionSourceBase(IObjectSpace objectSpace, Type objectType) {
            ObjectSpace = objectSpace;
            ObjectTypeInfo = XafTypesInfo.Instance.FindTypeInfo(objectType);
            DataAccessMode = CollectionSourceDataAccessMode.Client;
        }
        public IObjectSpace ObjectSpace { get; private set; }
        public ITypeInfo ObjectTypeInfo { get; private set; }
        public CollectionSourceDataAccessMode DataAccessMode { get; set; }
        public Dictionary<string, CriteriaOperator> Criteria { get { return criteria; } }
        public bool AllowAdd { get; private set; } = true;
        public bool AllowRemove { get; private set; } = true;
        public void SetAllowAdd(bool value) { AllowAdd = value; }
        public void SetAllowRemove(bool value) { AllowRemove = value; }
        public event EventHandler CollectionReloaded;
        /// <summary>All the criteria joined by And.</summary>
        public CriteriaOperator GetTotalCriteria() {
            CriteriaOperator result = null;
            foreach(CriteriaOperator c in criteria.Values.Where(c => !ReferenceEquals(c, null))) result = ReferenceEquals(result, null) ? c : CriteriaOperator.And(result, c);
            return result;
        }
        public virtual IList List { get { return ObjectSpace.GetObjects(ObjectTypeInfo.Type, GetTotalCriteria()); } }
        public void Reload() { if(CollectionReloaded != null) CollectionReloaded(this, EventArgs.Empty); }
        public virtual void Dispose() { }
    }
    public class CollectionSource : CollectionSourceBase {
        public CollectionSource(IObjectSpace objectSpace, Type objectType) : base(objectSpace, objectType) { }
    }
    /// <summary>The objects of a collection member of a master object.</summary>
    public class PropertyCollectionSource : CollectionSourceBase {
        public PropertyCollectionSource(IObjectSpace objectSpace, Type masterObjectType, object masterObject, IMemberInfo memberInfo, CollectionSourceDataAccessMode dataAccessMode, CollectionSourceMode mode)
            : base(objectSpace, memberInfo.ListElementType ?? typeof(object)) {
            MasterObjectType = masterObjectType;
            MasterObject = masterObject;
            MemberInfo = memberInfo;
            DataAccessMode = dataAccessMode;
        }
        public Type MasterObjectType { get; private set; }
        public object MasterObject { get; private set; }
        public IMemberInfo MemberInfo { get; private set; }
        public override IList List {
            get {
                var collection = MasterObject != null ? MemberInfo.GetValue(MasterObject) as IEnumerable : null;
                return collection != null ? collection.Cast<object>().ToList() : new List<object>();
            }
        }
    }
    public partial class ListView {
        CollectionSourceBase collectionSource;
        public CollectionSourceBase CollectionSource {
            get { return collectionSource ?? (collectionSource = new CollectionSource(ObjectSpace, ObjectTypeInfo.Type)); }
            set { collectionSource = value; }
        }
    }
}
