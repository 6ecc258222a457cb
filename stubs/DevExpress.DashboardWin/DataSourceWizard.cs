// Stand-in for the data source wizard's framework that the WinForms dashboard designer runs and module 056 customizes: the model of a new data source, pages and their views, the customization that registers pages, views and services and makes them (constructor injection), and the solution's types.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DevExpress.DataAccess.Wizard;
using DevExpress.DataAccess.Wizard.Model;
using DevExpress.DataAccess.Wizard.Services;
using DevExpress.DataAccess.Wizard.Views;
using DevExpress.Entity.ProjectModel;

namespace DevExpress.DashboardCommon {
    using DevExpress.DashboardCommon.DataSourceWizard;
    /// <summary>What the wizard has chosen so far: the kind of source, and for an object source the assembly, class, member and constructor.</summary>
    public class DashboardDataSourceModel : IDashboardDataSourceModel {
        public DataSourceType DataSourceType { get; set; }
        public object DataSchema { get; set; }
        public object DataConnection { get; set; }
        public IDXAssemblyInfo Assembly { get; set; }
        public DXTypeInfo ObjectType { get; set; }
        public object ObjectMember { get; set; }
        public object ObjectConstructor { get; set; }
    }
}

namespace DevExpress.DashboardCommon.DataSourceWizard {
    public interface IDashboardDataSourceModel : IDataComponentModelWithConnection {
        object DataSchema { get; set; }
        DataSourceType DataSourceType { get; set; }
    }
    /// <summary>The page where the user picks the kind of data source; the kinds the designer allows, from its view.</summary>
    public class DashboardChooseDataSourceTypePage<TModel> : WizardPageBase<IChooseDataSourceTypePageView, TModel> where TModel : class, IDashboardDataSourceModel {
        public DashboardChooseDataSourceTypePage(IChooseDataSourceTypePageView view, IWizardRunnerContext context, IConnectionStorageService connectionStorageService, ISolutionTypesProvider solutionTypesProvider, SqlWizardOptions options)
            : base(view) {
            Context = context;
            ConnectionStorageService = connectionStorageService;
            SolutionTypesProvider = solutionTypesProvider;
            Options = options;
        }
        public IWizardRunnerContext Context { get; private set; }
        public IConnectionStorageService ConnectionStorageService { get; private set; }
        public ISolutionTypesProvider SolutionTypesProvider { get; private set; }
        public SqlWizardOptions Options { get; private set; }
        public override void Commit() { if(Model != null) Model.DataSourceType = View.DataSourceType; }
        /// <summary>No further page of the stand-in's own kinds: the wizard ends here unless a derived page names one.</summary>
        public override Type GetNextPageType() { return null; }
        public override bool MoveNextEnabled { get { return View.DataSourceType != null; } }
    }
}

namespace DevExpress.Data.WizardFramework {
    /// <summary>A page of a wizard over a model.</summary>
    public interface IWizardPage<TModel> where TModel : class {
        TModel Model { get; }
        void Initialize(TModel model);
        void Begin();
        void Commit();
        Type GetNextPageType();
        bool MoveNextEnabled { get; }
        bool FinishEnabled { get; }
        event EventHandler Changed;
    }
}

namespace DevExpress.DataAccess.Wizard {
    public interface IWizardRunnerContext { }
    [Flags]
    public enum SqlWizardOptions { None = 0, EnableCustomSql = 1, QueryBuilderLight = 2, DisableNewConnections = 4 }
    public enum OperationMode { Both, DataOnly, SchemaOnly }
    /// <summary>A page with its view and the model it fills.</summary>
    public abstract class WizardPageBase<TView, TModel> : DevExpress.Data.WizardFramework.IWizardPage<TModel> where TModel : class {
        protected WizardPageBase(TView view) { View = view; }
        public TView View { get; private set; }
        public TModel Model { get; private set; }
        public event EventHandler Changed;
        public void Initialize(TModel model) { Model = model; }
        public virtual void Begin() { }
        public virtual void Commit() { }
        public virtual Type GetNextPageType() { return null; }
        public virtual bool MoveNextEnabled { get { return GetNextPageType() != null; } }
        public virtual bool FinishEnabled { get { return GetNextPageType() == null; } }
        /// <summary>Tells the wizard that the page's state changed (its buttons are enabled anew).</summary>
        protected void RaiseChanged() { if(Changed != null) Changed(this, EventArgs.Empty); }
    }
}

namespace DevExpress.DataAccess.Wizard.Services {
    public interface IConnectionStorageService { }
}

namespace DevExpress.DataAccess.Wizard.Model {
    /// <summary>A kind of data source; each kind is one instance, compared by reference.</summary>
    public class DataSourceType {
        public static readonly DataSourceType Sql = new DataSourceType("Database");
        public static readonly DataSourceType Object = new DataSourceType("Object Binding");
        public static readonly DataSourceType Excel = new DataSourceType("Excel / CSV");
        public static readonly DataSourceType Entity = new DataSourceType("Entity Framework");
        public DataSourceType() : this(null) { }
        protected DataSourceType(string caption) { Caption = caption; }
        public string Caption { get; protected set; }
        public override string ToString() { return Caption ?? GetType().Name; }
    }
    public interface IDataComponentModelWithConnection {
        object DataConnection { get; set; }
    }
}

namespace DevExpress.DataAccess.Wizard.Views {
    public interface IChooseDataSourceTypePageView {
        DataSourceType DataSourceType { get; }
    }
}

namespace DevExpress.DataAccess.UI.Wizard {
    /// <summary>What a wizard customization changes: the start page, the pages and views, and the services its pages are made with.</summary>
    public interface IWizardCustomization<TModel> where TModel : class {
        TModel Model { get; }
        Type StartPage { get; set; }
        void RegisterPage<TPageType, TPageInstance>() where TPageInstance : TPageType;
        void RegisterPageView<TViewType, TViewInstance>() where TViewInstance : TViewType;
        void RegisterInstance<TService>(TService instance);
        void RegisterType<TService, TImplementation>() where TImplementation : TService;
    }
    /// <summary>Keeps the registrations and makes pages and views: a type's constructor with the most parameters that it can fill from them.</summary>
    public class WizardCustomization<TModel> : IWizardCustomization<TModel> where TModel : class {
        readonly Dictionary<Type, Type> types = new Dictionary<Type, Type>();
        readonly Dictionary<Type, object> instances = new Dictionary<Type, object>();
        public WizardCustomization(TModel model) {
            Model = model;
            RegisterInstance<SqlWizardOptions>(SqlWizardOptions.None);
        }
        public TModel Model { get; private set; }
        public Type StartPage { get; set; }
        public IEnumerable<Type> RegisteredTypes { get { return types.Keys; } }
        public void RegisterPage<TPageType, TPageInstance>() where TPageInstance : TPageType { types[typeof(TPageType)] = typeof(TPageInstance); }
        public void RegisterPageView<TViewType, TViewInstance>() where TViewInstance : TViewType { types[typeof(TViewType)] = typeof(TViewInstance); }
        public void RegisterInstance<TService>(TService instance) { instances[typeof(TService)] = instance; }
        public void RegisterType<TService, TImplementation>() where TImplementation : TService { types[typeof(TService)] = typeof(TImplementation); }
        public bool CanResolve(Type type) {
            return instances.ContainsKey(type) || types.ContainsKey(type) || (!type.IsAbstract && !type.IsInterface && type.GetConstructors().Any(c => c.GetParameters().All(p => CanResolve(p.ParameterType))));
        }
        /// <summary>The registered instance, else a new object of the registered (or the asked) type; a page gets the model.</summary>
        public object Resolve(Type type) {
            object instance;
            if(instances.TryGetValue(type, out instance)) return instance;
            Type implementation;
            Type concrete = types.TryGetValue(type, out implementation) ? implementation : type;
            if(concrete.IsInterface || concrete.IsAbstract) return null;
            ConstructorInfo constructor = concrete.GetConstructors().OrderByDescending(c => c.GetParameters().Length)
                .FirstOrDefault(c => c.GetParameters().All(p => CanResolve(p.ParameterType)));
            if(constructor == null) throw new InvalidOperationException("The wizard cannot make " + concrete.Name + ": no constructor's parameters are registered.");
            object result = constructor.Invoke(constructor.GetParameters().Select(p => Resolve(p.ParameterType)).ToArray());
            var page = result as DevExpress.Data.WizardFramework.IWizardPage<TModel>;
            if(page != null) page.Initialize(Model);
            return result;
        }
    }
}

namespace DevExpress.DataAccess.UI.Wizard.Views {
    /// <summary>The view of a wizard page: a header and a content panel.</summary>
    public class WizardViewBase : DevExpress.XtraEditors.XtraUserControl {
        protected Panel panelBaseContent;
        readonly Label header = new Label { Dock = DockStyle.Top, Height = 32 };
        public WizardViewBase() {
            panelBaseContent = new Panel { Dock = DockStyle.Fill };
            Controls.Add(panelBaseContent);
            Controls.Add(header);
            Load += (s, e) => header.Text = HeaderDescription;
        }
        public virtual string HeaderDescription { get { return ""; } }
    }
}

namespace DevExpress.Entity.ProjectModel {
    public interface IDXAssemblyInfo {
        Assembly Assembly { get; }
        bool IsProjectAssembly { get; }
        IEnumerable<Type> Types { get; }
    }
    public class DXAssemblyInfo : IDXAssemblyInfo {
        public DXAssemblyInfo(Assembly assembly, bool isProjectAssembly, bool loadTypes, string assemblyPath, Type[] types) {
            Assembly = assembly;
            IsProjectAssembly = isProjectAssembly;
            AssemblyPath = assemblyPath;
            Types = types != null && types.Length > 0 ? types : loadTypes && assembly != null ? assembly.GetExportedTypes() : new Type[0];
        }
        public Assembly Assembly { get; private set; }
        public bool IsProjectAssembly { get; private set; }
        public string AssemblyPath { get; private set; }
        public IEnumerable<Type> Types { get; private set; }
    }
    public class DXTypeInfo {
        public DXTypeInfo(Type type) { ResolvedType = type; FullName = type.FullName; Name = type.Name; }
        public Type ResolvedType { get; private set; }
        public string FullName { get; private set; }
        public string Name { get; private set; }
        public override string ToString() { return FullName; }
    }
    /// <summary>The types of the running solution that the wizard offers.</summary>
    public interface ISolutionTypesProvider {
        IEnumerable<Type> ActiveProjectTypes { get; }
        string ActiveProjectAssemblyFullName { get; }
        IDXAssemblyInfo GetAssembly(string assemblyName);
    }
    public abstract class SolutionTypesProviderBase : ISolutionTypesProvider {
        protected abstract string GetActiveProjectAssemblyFullName();
        protected abstract IEnumerable<Type> GetActiveProjectTypes();
        protected abstract IDXAssemblyInfo GetAssemblyCore(string assemblyName);
        protected abstract string GetOutputDir();
        protected abstract string[] GetProjectOutputs();
        protected abstract IEnumerable<string> GetSolutionAssemblyFullNames();
        public IEnumerable<Type> ActiveProjectTypes { get { return GetActiveProjectTypes() ?? Enumerable.Empty<Type>(); } }
        public string ActiveProjectAssemblyFullName { get { return GetActiveProjectAssemblyFullName(); } }
        public IEnumerable<string> SolutionAssemblyFullNames { get { return GetSolutionAssemblyFullNames() ?? Enumerable.Empty<string>(); } }
        /// <summary>The assembly of that name: the provider's own answer, else one of the solution's loaded assemblies.</summary>
        public IDXAssemblyInfo GetAssembly(string assemblyName) {
            IDXAssemblyInfo info = GetAssemblyCore(assemblyName);
            if(info != null) return info;
            Assembly loaded = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(a => a.FullName == assemblyName || a.GetName().Name == assemblyName);
            return loaded != null ? new DXAssemblyInfo(loaded, loaded.FullName == GetActiveProjectAssemblyFullName(), false, null, loaded.GetTypes().Where(t => ActiveProjectTypes.Contains(t)).ToArray()) : null;
        }
    }
}
