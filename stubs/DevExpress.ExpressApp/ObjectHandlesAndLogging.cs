// Stand-in for the outside framework's core parts that the security fragment uses: object handles and nested spaces, data-view records, view showing, logging helpers, localizers and model attributes.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Linq;
using System.Reflection;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Xpo;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Metadata;

namespace DevExpress.ExpressApp {
    public enum SchemaUpdateMode { DatabaseAndSchema, None }
    public enum CheckCompatibilityType { DatabaseSchema, ModuleInfo }
    public enum WindowType { Any, Main, Child }
    public enum InformationType { Success, Info, Warning, Error }
    public enum InformationPosition { Top, Bottom, Left, Right }
    /// <summary>Where a frame's template is shown, by name; a null context is the undefined one.</summary>
    public sealed class TemplateContext {
        public static readonly TemplateContext Undefined = new TemplateContext("");
        public static readonly TemplateContext View = new TemplateContext("View");
        public static readonly TemplateContext PopupWindow = new TemplateContext("PopupWindow");
        public static readonly TemplateContext LookupWindow = new TemplateContext("LookupWindow");
        public static readonly TemplateContext ApplicationWindow = new TemplateContext("ApplicationWindow");
        public static readonly TemplateContext NestedFrame = new TemplateContext("NestedFrame");
        public static readonly TemplateContext LookupControl = new TemplateContext("LookupControl");
        public TemplateContext(string name) { Name = name ?? ""; }
        public string Name { get; private set; }
        static string NameOf(TemplateContext context) { return ReferenceEquals(context, null) ? "" : context.Name; }
        public static bool operator ==(TemplateContext left, TemplateContext right) { return NameOf(left) == NameOf(right); }
        public static bool operator !=(TemplateContext left, TemplateContext right) { return !(left == right); }
        public static implicit operator TemplateContext(string name) { return new TemplateContext(name); }
        public override bool Equals(object obj) { return obj is TemplateContext && this == (TemplateContext)obj; }
        public override int GetHashCode() { return Name.GetHashCode(); }
        public override string ToString() { return Name; }
    }
    public interface IObjectSpaceLink {
        IObjectSpace ObjectSpace { get; set; }
    }
    public partial interface IObjectSpace {
        /// <summary>A text that names the object (its type and key) and that GetObjectByHandle reads back.</summary>
        string GetObjectHandle(object obj);
        object GetObjectByHandle(string handle);
        /// <summary>This space's copy of an object of another space (the object with the same key).</summary>
        object GetObject(object obj);
        bool IsDeletedObject(object obj);
        IObjectSpace CreateNestedObjectSpace();
    }
    public partial interface IObjectSpaceProvider {
        IEntityStore EntityStore { get; }
    }
    /// <summary>An object space that a view can own.</summary>
    public abstract class BaseObjectSpace {
        public object Owner { get; set; }
    }
    /// <summary>A space of objects that no store keeps.</summary>
    public class NonPersistentObjectSpace : BaseObjectSpace {
        public NonPersistentObjectSpace(ITypesInfo typesInfo) { TypesInfo = typesInfo; }
        public ITypesInfo TypesInfo { get; private set; }
    }
    /// <summary>A row of a data view: the object's type and key and some of its values.</summary>
    public class XafDataViewRecord {
        public XafDataViewRecord(Type objectType, object objectKeyValue) { ObjectType = objectType; ObjectKeyValue = objectKeyValue; }
        public Type ObjectType { get; private set; }
        public object ObjectKeyValue { get; private set; }
    }
    public class XafInstantFeedbackRecord {
        public XafInstantFeedbackRecord(Type objectType, object objectKeyValue) { ObjectType = objectType; ObjectKeyValue = objectKeyValue; }
        public Type ObjectType { get; private set; }
        public object ObjectKeyValue { get; private set; }
    }
    public partial class WindowController {
        public WindowType TargetWindowType { get; set; }
    }
    public class DetailViewCreatingEventArgs : ViewCreatingEventArgs {
        public DetailViewCreatingEventArgs(string viewId, IObjectSpace objectSpace, object obj) : base(viewId, objectSpace) { Obj = obj; }
        public object Obj { get; private set; }
        public new DetailView View { get { return (DetailView)base.View; } set { base.View = value; } }
    }
    public class ShowViewSource {
        public ShowViewSource(Frame sourceFrame, ActionBase sourceAction) { SourceFrame = sourceFrame; SourceAction = sourceAction; }
        public Frame SourceFrame { get; private set; }
        public ActionBase SourceAction { get; private set; }
    }
    /// <summary>Shows views and messages; a console host keeps what it was asked to show.</summary>
    public partial class ShowViewStrategyBase : IDisposable {
        readonly List<string> messages = new List<string>();
        readonly List<View> shownViews = new List<View>();
        public ShowViewStrategyBase(XafApplication application) { Application = application; }
        public XafApplication Application { get; private set; }
        public IList<string> Messages { get { return messages; } }
        public IList<View> ShownViews { get { return shownViews; } }
        public virtual void ShowMessage(string message, InformationType type, int displayInterval, InformationPosition position) {
            ShowMessageCore(new MessageOptions { Message = message, Type = type, Duration = displayInterval, Position = position });
        }
        public void ShowMessage(MessageOptions options) { ShowMessageCore(options); }
        /// <summary>
        /// In this stub a message is only kept in Messages as its type, a colon and its text; the
        /// duration and position go unused, unlike XAF, whose platform strategies show the message
        /// to the user.
        /// </summary>
        protected virtual void ShowMessageCore(MessageOptions options) {
            messages.Add(options.Type + ": " + options.Message);
        }
        /// <summary>Shows the view where its parameters and source say (new window, modal, current, from a nested or lookup view).</summary>
        public virtual void ShowView(ShowViewParameters parameters, ShowViewSource showViewSource) {
            if(parameters.CreatedView == null) return;
            ShowViewCore(parameters, showViewSource);
            shownViews.Add(parameters.CreatedView);
        }
        protected virtual void ShowViewCore(ShowViewParameters parameters, ShowViewSource showViewSource) {
            switch(parameters.TargetWindow) {
                case TargetWindow.NewModalWindow: ShowViewInModalWindow(parameters, showViewSource); break;
                case TargetWindow.Current: ShowViewInCurrentWindow(parameters, showViewSource); break;
                case TargetWindow.NewWindow: ShowViewInNewWindow(parameters, showViewSource); break;
                default:
                    Frame source = showViewSource != null ? showViewSource.SourceFrame : null;
                    if(source != null && source.View != null && !source.View.IsRoot) ShowViewFromNestedView(parameters, showViewSource);
                    else if(source != null && source.Context == TemplateContext.LookupWindow) ShowViewFromLookupView(parameters, showViewSource);
                    else if(source != null) ShowViewFromCommonView(parameters, showViewSource);
                    else ShowViewInNewWindow(parameters, showViewSource);
                    break;
            }
        }
        /// <summary>
        /// In this stub the nested, lookup and common sources all fall back to a new window, unlike
        /// XAF, where each platform's strategy treats them differently.
        /// </summary>
        protected virtual void ShowViewFromCommonView(ShowViewParameters parameters, ShowViewSource showViewSource) { ShowViewInNewWindow(parameters, showViewSource); }
        protected virtual void ShowViewFromLookupView(ShowViewParameters parameters, ShowViewSource showViewSource) { ShowViewInNewWindow(parameters, showViewSource); }
        protected virtual void ShowViewFromNestedView(ShowViewParameters parameters, ShowViewSource showViewSource) { ShowViewInNewWindow(parameters, showViewSource); }
        protected virtual void ShowViewInCurrentWindow(ShowViewParameters parameters, ShowViewSource showViewSource) {
            Frame frame = showViewSource != null && showViewSource.SourceFrame != null ? showViewSource.SourceFrame : null;
            if(frame == null) { ShowViewInNewWindow(parameters, showViewSource); return; }
            frame.RegisterController(parameters.Controllers);
            frame.AssignControllers();
            frame.SetView(parameters.CreatedView, frame);
        }
        /// <summary>
        /// In this stub a modal request opens the same plain new window as any other, unlike XAF,
        /// where the platform strategies show the view in a modal dialog.
        /// </summary>
        protected virtual void ShowViewInModalWindow(ShowViewParameters parameters, ShowViewSource showViewSource) { ShowViewInNewWindow(parameters, showViewSource); }
        /// <summary>Makes a window for the view with the given controllers.</summary>
        protected virtual Window ShowViewInNewWindow(ShowViewParameters parameters, ShowViewSource showViewSource) {
            var window = new Window(Application, parameters.Context, parameters.Controllers, false, true);
            window.SetView(parameters.CreatedView, showViewSource != null ? showViewSource.SourceFrame : null);
            return window;
        }
        /// <summary>
        /// In this stub okDelegate, cancelDelegate and both button captions are ignored, so nothing
        /// runs on accept or cancel, unlike XAF, which calls the delegate for the button pressed.
        /// </summary>
        protected virtual void ShowViewInPopupWindowCore(View view, Action okDelegate, Action cancelDelegate, string okButtonCaption, string cancelButtonCaption) {
            var parameters = new ShowViewParameters(view) { TargetWindow = TargetWindow.NewModalWindow, Context = TemplateContext.PopupWindow };
            ShowView(parameters, new ShowViewSource(null, null));
        }
        public void ShowViewInPopupWindow(View view, Action okDelegate = null, Action cancelDelegate = null, string okButtonCaption = null, string cancelButtonCaption = null) {
            ShowViewInPopupWindowCore(view, okDelegate, cancelDelegate, okButtonCaption, cancelButtonCaption);
        }
        /// <summary>Whether the shown view uses the object space of the view it was shown from.</summary>
        protected bool IsSameObjectSpace(ShowViewParameters parameters, ShowViewSource showViewSource) {
            View source = showViewSource != null && showViewSource.SourceFrame != null ? showViewSource.SourceFrame.View : null;
            return source != null && parameters.CreatedView != null && source.ObjectSpace == parameters.CreatedView.ObjectSpace;
        }
        public virtual void Dispose() { }
    }
    /// <summary>What a message shown by the strategy says and how.</summary>
    public class MessageOptions {
        public string Message { get; set; }
        public InformationType Type { get; set; }
        public int Duration { get; set; }
        public InformationPosition Position { get; set; }
    }
    public partial class XafApplication {
        ShowViewStrategyBase showViewStrategy;
        public ShowViewStrategyBase ShowViewStrategy {
            get { return showViewStrategy ?? (showViewStrategy = CreateShowViewStrategy()); }
            set { showViewStrategy = value; }
        }
        public event EventHandler<DetailViewCreatingEventArgs> DetailViewCreating;
        /// <summary>Lets DetailViewCreating give the view first; else makes it. isRoot views own their object space.</summary>
        public DetailView CreateDetailView(IObjectSpace objectSpace, object obj, bool isRoot) {
            // In this stub isRoot is not passed on, so a view made here does not depend on it,
            // unlike XAF, where the argument decides whether the view is root.
            var args = new DetailViewCreatingEventArgs(TypesInfo.FindTypeInfo(obj.GetType()).Name + "_DetailView", objectSpace, obj);
            if(DetailViewCreating != null) DetailViewCreating(this, args);
            return args.View ?? CreateDetailView(objectSpace, obj);
        }
        public T CreateController<T>() where T : Controller, new() { return ControllersManager.CreateController<T>(); }
    }
    /// <summary>Formats exception reports for logs.</summary>
    public static class Tracing {
        public static string FormatExceptionReportDefault(Exception exception) {
            var lines = new List<string>();
            for(Exception e = exception; e != null; e = e.InnerException) lines.Add(e.GetType().FullName + ": " + e.Message);
            return string.Join(Environment.NewLine + "  ", lines);
        }
        /// <summary>The same trace as DevExpress.Persistent.Base.Tracing.Tracer.</summary>
        public static class Tracer {
            public static void LogWarning(string format, params object[] args) { Persistent.Base.Tracing.Tracer.LogWarning(format, args); }
            public static void LogText(string format, params object[] args) { Persistent.Base.Tracing.Tracer.LogText(format, args); }
        }
    }
}

namespace DevExpress.Persistent.Base.Tracing {
    /// <summary>Writes the framework's trace to System.Diagnostics.Trace at the level of its switch.</summary>
    public static class Tracer {
        static readonly TraceSwitch verbositySwitch = new TraceSwitch("eXpressAppFramework", "The framework's trace", "Warning");
        public static TraceSwitch VerbositySwitch { get { return verbositySwitch; } }
        public static void LogWarning(string format, params object[] args) { if(verbositySwitch.TraceWarning) Trace.WriteLine(string.Format(format, args), "Warning"); }
        public static void LogText(string format, params object[] args) { if(verbositySwitch.TraceInfo) Trace.WriteLine(args.Length == 0 ? format : string.Format(format, args)); }
        public static void LogVerboseText(string text) { if(verbositySwitch.TraceVerbose) Trace.WriteLine(text); }
        public static void LogError(Exception exception) { if(verbositySwitch.TraceError) Trace.WriteLine(ExpressApp.Tracing.FormatExceptionReportDefault(exception), "Error"); }
    }
}

namespace DevExpress.ExpressApp.Actions {
    public partial class ShowViewParameters {
        readonly List<Controller> controllers = new List<Controller>();
        public ShowViewParameters() { }
        public ShowViewParameters(View createdView) { CreatedView = createdView; }
        public TemplateContext Context { get; set; }
        public List<Controller> Controllers { get { return controllers; } }
        /// <summary>Whether the new window gets all the application's controllers besides those listed.</summary>
        public bool CreateAllControllers { get; set; }
    }
}

namespace DevExpress.ExpressApp.SystemModule {
    /// <summary>Links and unlinks objects of a nested list view.</summary>
    public partial class LinkUnlinkController : ViewController<ListView> { }
    /// <summary>Closes a popup window with Accept or Cancel.</summary>
    public partial class DialogController : WindowController { }
    public class CustomProcessListViewSelectedItemEventArgs : HandledEventArgs {
        public CustomProcessListViewSelectedItemEventArgs(SimpleActionExecuteEventArgs innerArgs) { InnerArgs = innerArgs; }
        public SimpleActionExecuteEventArgs InnerArgs { get; private set; }
    }
    /// <summary>Opens the current object of a list view; CustomProcessSelectedItem may do it instead.</summary>
    public class ListViewProcessCurrentObjectController : ViewController<ListView> {
        public event EventHandler<CustomProcessListViewSelectedItemEventArgs> CustomProcessSelectedItem;
        /// <summary>Raises CustomProcessSelectedItem; when no handler takes it, shows the object in a detail view.</summary>
        public void ProcessCurrentObject(SimpleActionExecuteEventArgs args) {
            var e = new CustomProcessListViewSelectedItemEventArgs(args);
            if(CustomProcessSelectedItem != null) CustomProcessSelectedItem(this, e);
            if(!e.Handled && View != null && View.CurrentObject != null) {
                DetailView view = Application.CreateDetailView(View.ObjectSpace, View.CurrentObject, false);
                Application.ShowViewStrategy.ShowView(new ShowViewParameters(view), new ShowViewSource(Frame, null));
            }
        }
    }
}

namespace DevExpress.ExpressApp.Editors {
    /// <summary>A property editor that shows an object's members.</summary>
    public interface IObjectPropertyEditor { }
}

namespace DevExpress.Persistent.Base {
    /// <summary>Gives the items (value and caption) that a checked list box offers for a member.</summary>
    public interface ICheckedListBoxItemsProvider {
        Dictionary<object, string> GetCheckedListBoxItems(string targetMemberName);
        event EventHandler ItemsChanged;
    }
}

namespace DevExpress.ExpressApp.Utils {
    public static partial class CaptionHelper {
        /// <summary>The member's DisplayName, else its name split into words.</summary>
        public static string GetMemberCaption(IMemberInfo memberInfo) {
            var displayName = memberInfo.FindAttribute<DisplayNameAttribute>();
            return displayName != null && !string.IsNullOrEmpty(displayName.DisplayName) ? displayName.DisplayName : SplitWords(memberInfo.Name);
        }
        public static string GetClassCaption(string classFullName) {
            ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(classFullName);
            if(typeInfo == null) return null;
            var displayName = typeInfo.FindAttribute<DisplayNameAttribute>();
            return displayName != null ? displayName.DisplayName : SplitWords(typeInfo.Name);
        }
        static string SplitWords(string name) {
            var sb = new System.Text.StringBuilder();
            for(int i = 0; i < name.Length; i++) {
                if(i > 0 && char.IsUpper(name[i]) && !char.IsUpper(name[i - 1])) sb.Append(' ');
                sb.Append(name[i]);
            }
            return sb.ToString();
        }
    }
    public class LightDictionary<TKey, TValue> : Dictionary<TKey, TValue> {
        public class DuplicatedKeyException : ArgumentException {
            public DuplicatedKeyException(object key, object existingValue, object newValue)
                : base(string.Format("The key '{0}' is already used by '{1}' and cannot be added for '{2}'.", key, existingValue, newValue)) { }
        }
    }
    /// <summary>A typed view of a sequence of another element type.</summary>
    public class EnumerableConverter<TTo, TFrom> : IEnumerable<TTo> {
        readonly IEnumerable<TFrom> source;
        public EnumerableConverter(IEnumerable<TFrom> source) { this.source = source; }
        public IEnumerator<TTo> GetEnumerator() { return source.Cast<TTo>().GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }
    public static class Enumerator {
        public static IEnumerable<T> Convert<T>(IEnumerable source) { return source.Cast<T>(); }
    }
    public static class DefaultValuesHelper {
        public static object GetDefaultValue(ITypeInfo typeInfo) {
            return typeInfo != null && typeInfo.Type.IsValueType && !typeInfo.Type.IsGenericTypeDefinition ? Activator.CreateInstance(typeInfo.Type) : null;
        }
    }
    /// <summary>Stores a type as its assembly-qualified name.</summary>
    public class TypeToStringConverter : ValueConverter {
        public override Type StorageType { get { return typeof(string); } }
        public override object ConvertToStorageType(object value) { return value == null ? null : ((Type)value).AssemblyQualifiedName; }
        public override object ConvertFromStorageType(object value) { return value == null ? null : Type.GetType((string)value, false); }
    }
}

namespace DevExpress.ExpressApp.DC.Xpo {
    public partial class XpoTypeInfoSource : IEntityStore {
        public IEnumerable<Type> RegisteredEntities { get { return XPDictionary.Classes.Cast<XPClassInfo>().Select(c => c.ClassType).ToList(); } }
        public Type GetOriginalType(Type type) { return type; }
        public void RegisterEntity(Type type) { XPDictionary.GetClassInfo(type); }
    }
}

namespace DevExpress.ExpressApp.Xpo {
    public static partial class XpoTypesInfoHelper {
        /// <summary>Makes the persistence metadata and joins it to the types info as an entity store.</summary>
        public static void ForceInitialize() {
            var typesInfo = XafTypesInfo.Instance as TypesInfo;
            if(typesInfo != null) typesInfo.AddEntityStore((IEntityStore)GetXpoTypeInfoSource());
        }
    }
    public interface IXpoDataStoreProvider {
        string ConnectionString { get; }
        IDataStore CreateWorkingStore(out IDisposable[] disposableObjects);
    }
    /// <summary>Gives one in-memory store for a connection string.</summary>
    public class MemoryDataStoreProvider : IXpoDataStoreProvider {
        readonly IDataStore store = new InMemoryDataStore();
        public MemoryDataStoreProvider(string connectionString) { ConnectionString = connectionString; }
        public string ConnectionString { get; private set; }
        public IDataStore CreateWorkingStore(out IDisposable[] disposableObjects) { disposableObjects = new IDisposable[0]; return store; }
    }
    public partial class XPObjectSpaceProvider {
        public IEntityStore EntityStore { get { return (IEntityStore)XpoTypesInfoHelper.GetXpoTypeInfoSource(); } }
        /// <summary>
        /// In this stub every connection string gives an in-memory store and the connection and
        /// pooling arguments are ignored, unlike XAF, which makes a provider that connects to the
        /// database the string or connection names.
        /// </summary>
        public static IXpoDataStoreProvider GetDataStoreProvider(string connectionString, object connection, bool enablePoolingInConnectionString) {
            return new MemoryDataStoreProvider(connectionString);
        }
    }
    public delegate void ResolveSessionEventHandler(ResolveSessionEventArgs args);
    public partial class XPObjectSpace {
        public ResolveSessionEventHandler InstantFeedbackSourceResolveSession { get; set; }
        public ResolveSessionEventHandler InstantFeedbackSourceDismissSession { get; set; }
        protected void SetSession(UnitOfWork newSession) { session = newSession; }
        /// <summary>Handles are "TypeFullName(key)".</summary>
        public string GetObjectHandle(object obj) { return obj.GetType().FullName + "(" + GetKeyValue(obj) + ")"; }
        public object GetObjectByHandle(string handle) {
            int open = handle.IndexOf('(');
            ITypeInfo typeInfo = TypesInfo.FindTypeInfo(handle.Substring(0, open));
            string keyText = handle.Substring(open + 1, handle.Length - open - 2);
            IMemberInfo keyMember = typeInfo.KeyMember;
            object key = keyMember == null ? keyText : keyMember.MemberType == typeof(Guid) ? (object)new Guid(keyText) : Convert.ChangeType(keyText, keyMember.MemberType);
            return GetObjectByKey(typeInfo.Type, key);
        }
        public object GetObject(object obj) {
            if(obj == null || Contains(obj)) return obj;
            return GetObjectByKey(obj.GetType(), session.GetKeyValue(obj));
        }
        public bool IsDeletedObject(object obj) { return session.IsObjectMarkedDeleted(obj); }
        /// <summary>A space over a session whose layer works through this space's session.</summary>
        public IObjectSpace CreateNestedObjectSpace() {
            UnitOfWork parent = session;
            return new XPObjectSpace(TypesInfo, XpoTypeInfoSource, () => new UnitOfWork(new SessionObjectLayer(parent)));
        }
    }
}

namespace DevExpress.ExpressApp.Xpo.Updating {
    /// <summary>A module's name and version as stored in the database.</summary>
    public class ModuleInfo {
        public string Name { get; set; }
        public string Version { get; set; }
    }
}

namespace DevExpress.ExpressApp.DC.ClassGeneration {
    public interface IDCIntermediateObject {
        object LeftObject { get; }
        object RightObject { get; }
    }
    public interface ISharedPart {
        object Entity { get; }
    }
    public interface IPersistentInterfaceData<T> {
        T Instance { get; }
    }
}

namespace DevExpress.ExpressApp.Localization {
    public partial class XafResourceManagerParameters : IXafResourceManagerParameters {
        public XafResourceManagerParameters(string localizationGroupPath, string localizationResourceName, string resourceItemPrefix, Assembly localizationResourceAssembly) {
            LocalizationGroupPath = localizationGroupPath.Split(new[] { '\\' }, StringSplitOptions.RemoveEmptyEntries);
            LocalizationResourceName = localizationResourceName;
            ResourceItemPrefix = resourceItemPrefix;
            LocalizationResourceAssembly = localizationResourceAssembly;
            ResourceItemNameFilter = name => true;
        }
        public Model.IModelApplication ModelApplication { get; set; }
        public string[] LocalizationGroupPath { get; private set; }
        public string LocalizationResourceName { get; private set; }
        public string ResourceItemPrefix { get; private set; }
        public Assembly LocalizationResourceAssembly { get; private set; }
        public IXmlResourceLocalizer XmlResourceLocalizer { get; private set; }
        public Predicate<string> ResourceItemNameFilter { get; private set; }
    }
    /// <summary>Texts of an enum of message ids: the model's localization group when it has the item, else the id's Description attribute, else the id in words.</summary>
    public abstract class XafResourceLocalizer<T> where T : struct {
        IXafResourceManagerParameters parameters;
        protected abstract IXafResourceManagerParameters GetXafResourceManagerParameters();
        public IXafResourceManagerParameters XafResourceManagerParameters { get { return parameters ?? (parameters = GetXafResourceManagerParameters()); } }
        public string GetLocalizedString(T id) {
            string name = id.ToString();
            string groupPath = string.Join("\\", XafResourceManagerParameters.LocalizationGroupPath);
            string text = Utils.CaptionHelper.ApplicationModel != null ? Utils.CaptionHelper.GetLocalizedText(groupPath, name) : name;
            if(text != name) return text;
            FieldInfo field = typeof(T).GetField(name);
            var description = field == null ? null : (DescriptionAttribute)field.GetCustomAttributes(typeof(DescriptionAttribute), false).FirstOrDefault();
            return description != null ? description.Description : name;
        }
    }
}

namespace DevExpress.ExpressApp.MiddleTier {
    public static class LoggerExtensions {
        public static void Log(this ILogger logger, string message) { logger.Log(message, LogLevel.Info, 0); }
    }
    /// <summary>Writes log entries to the trace.</summary>
    public class Logger : ILogger {
        static readonly Logger instance = new Logger();
        public static Logger Instance { get { return instance; } }
        public void Log(string message, LogLevel level, int messageId) { Trace.WriteLine(string.Format("[{0}] {1}: {2}", messageId, level, message)); }
        public static LogLevel ConvertToLogLevel(TraceLevel traceLevel) {
            switch(traceLevel) {
                case TraceLevel.Error: return LogLevel.Error;
                case TraceLevel.Warning: return LogLevel.Warning;
                case TraceLevel.Off: return LogLevel.Critical;
                default: return LogLevel.Info;
            }
        }
    }
    /// <summary>Passes on the entries at or above a level.</summary>
    public class FilterLogger : ILogger {
        readonly LogLevel level;
        readonly ILogger inner;
        public FilterLogger(LogLevel level, ILogger inner) { this.level = level; this.inner = inner; }
        public void Log(string message, LogLevel entryLevel, int messageId) { if(entryLevel <= level) inner.Log(message, entryLevel, messageId); }
    }
    public static class LoggerHelper {
        /// <summary>Logging is on when the trace switch asks for verbose output.</summary>
        public static bool CheckModeAndRegistryLogger() { return Persistent.Base.Tracing.Tracer.VerbositySwitch.Level == TraceLevel.Verbose; }
    }
    public class Arg {
        public Arg(string name, object value) { Name = name; Value = value; }
        public string Name { get; private set; }
        public object Value { get; private set; }
        public override string ToString() { return Name + "=" + (Value ?? "null"); }
    }
    public static class SecurityLogHelper {
        public static void ReportOperationBegin(string operation, ILogger logger, params Arg[] args) {
            logger.Log(operation + " begin " + string.Join(", ", args.Select(a => a.ToString())), LogLevel.Info, 0);
        }
        public static void ReportOperationEnd(string operation, object result, ILogger logger) {
            logger.Log(operation + " end: " + (result ?? "null"), LogLevel.Info, 0);
        }
    }
}

namespace DevExpress.Persistent.Base {
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class VisibleInDetailViewAttribute : Attribute {
        public VisibleInDetailViewAttribute(bool visible) { Value = visible; }
        public bool Value { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class VisibleInListViewAttribute : Attribute {
        public VisibleInListViewAttribute(bool visible) { Value = visible; }
        public bool Value { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class ImmediatePostDataAttribute : Attribute {
        public ImmediatePostDataAttribute() : this(true) { }
        public ImmediatePostDataAttribute(bool value) { Value = value; }
        public bool Value { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class SecurityBrowsableAttribute : Attribute { }
}

namespace DevExpress.ExpressApp.Model {
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
    public sealed class ModelDefaultAttribute : Attribute {
        public ModelDefaultAttribute(string propertyName, string propertyValue) { PropertyName = propertyName; PropertyValue = propertyValue; }
        public string PropertyName { get; private set; }
        public string PropertyValue { get; private set; }
    }
}

namespace DevExpress.Persistent.Validation {
    public static class DefaultContexts {
        public const string Save = "Save";
        public const string Delete = "Delete";
    }
    public sealed partial class RuleRequiredFieldAttribute {
        public RuleRequiredFieldAttribute() { }
        public RuleRequiredFieldAttribute(string id, string targetContextIDs) { Id = id; TargetContextIDs = targetContextIDs; }
        public string Id { get; private set; }
        public string TargetContextIDs { get; private set; }
    }
    /// <summary>The member's value must be unique among the objects of its class (checked by a validator over the space).</summary>
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class RuleUniqueValueAttribute : Attribute {
        public RuleUniqueValueAttribute(string id, string targetContextIDs, string messageTemplate) { Id = id; TargetContextIDs = targetContextIDs; MessageTemplate = messageTemplate; }
        public string Id { get; private set; }
        public string TargetContextIDs { get; private set; }
        public string MessageTemplate { get; private set; }
        public static bool IsUnique(IEnumerable objects, object target, string memberName) {
            PropertyInfo property = target.GetType().GetProperty(memberName);
            object value = property.GetValue(target, null);
            return !objects.Cast<object>().Any(o => o != target && Equals(property.GetValue(o, null), value));
        }
    }
    /// <summary>The object must fit the criteria in the given contexts.</summary>
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true)]
    public sealed class RuleCriteriaAttribute : Attribute {
        public RuleCriteriaAttribute(string id, string targetContextIDs, string criteria, string messageTemplate) {
            Id = id; TargetContextIDs = targetContextIDs; Criteria = criteria; MessageTemplate = messageTemplate;
        }
        public string Id { get; private set; }
        public string TargetContextIDs { get; private set; }
        public string Criteria { get; private set; }
        public string MessageTemplate { get; private set; }
        public bool IsValid(object target) { return CriteriaOperator.Parse(Criteria).Fit(target); }
    }
}

namespace DevExpress.ExpressApp {
    public partial interface IObjectSpace {
        /// <summary>This space's copy of an object of another space, typed as the argument.</summary>
        T GetObject<T>(T obj);
    }
}

namespace DevExpress.ExpressApp.Xpo {
    public partial class XPObjectSpace {
        public T GetObject<T>(T obj) { return (T)GetObject((object)obj); }
    }
}
