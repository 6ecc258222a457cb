// Stand-in for the outside mobile platform's own types that fragment 054 uses and no folder holds (built into 054's assembly): the property-editor and list-row bases, the list context menu, the application's customization event args, helpers and the client-model builder.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Xml.Linq;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.ResourcesHttpHandler;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates;
using Component = DevExpress.ExpressApp.Mobile.MobileModel.Component;

namespace DevExpress.ExpressApp.Mobile.Editors {
    /// <summary>A property editor that makes a client component: a label in view mode, an editor in edit mode, both bound to CurrentObject.PropertyName of the client model.</summary>
    public abstract class MobilePropertyEditor : PropertyEditor, IClientModelAware, IComplexViewItem {
        protected ClientModelManager clientModelManager;
        protected MobilePropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
        public ClientModelManager ClientModelManager { get { return clientModelManager; } }
        public MobileApplication Application { get; private set; }
        public IObjectSpace ObjectSpace { get; private set; }
        public virtual void Setup(ClientModelManager clientModelManager) { this.clientModelManager = clientModelManager; }
        public virtual void Setup(IObjectSpace objectSpace, XafApplication application) {
            ObjectSpace = objectSpace;
            Application = (MobileApplication)application;
        }
        /// <summary>The view's edit mode (a list row shows only).</summary>
        public ViewEditMode ViewEditMode {
            get { var detailView = View as DetailView; return detailView != null ? detailView.ViewEditMode : ViewEditMode.View; }
        }
        protected override object CreateControlCore() {
            return ViewEditMode == ViewEditMode.Edit && AllowEdit.ResultValue ? CreateEditModeControlCore() : CreateViewModeControlCore();
        }
        protected override void OnControlCreated() {
            ReadValue();
            base.OnControlCreated();
        }
        protected virtual object CreateViewModeControlCore() { return new Label(); }
        protected virtual Component CreateEditModeControlCore() { return new Input(); }
        protected override void ReadValueCore() {
            if(clientModelManager == null || Control == null) return;
            if(Control is Editor) ReadEditModeValueCore();
            else ReadViewModeValueCore();
        }
        protected virtual void ReadViewModeValueCore() {
            var label = Control as Label;
            if(label != null) label.Text = BindToCurrentObjectPropertyCheckForNull();
        }
        protected virtual void ReadEditModeValueCore() {
            var editor = Control as Editor;
            if(editor != null) editor.Value = clientModelManager.BindToModel("CurrentObject." + PropertyName);
        }
        protected string BindToCurrentObjectProperty() { return clientModelManager.BindToModel("CurrentObject." + PropertyName); }
        protected string BindToCurrentObjectPropertyCheckForNull() { return clientModelManager.BindToModelCheckForNull("CurrentObject." + PropertyName); }
        protected Type GetUnderlyingType() { return Nullable.GetUnderlyingType(MemberInfo.MemberType) ?? MemberInfo.MemberType; }
        /// <summary>The value the client sent for the property.</summary>
        protected object GetViewModelControlValue() { return clientModelManager != null ? clientModelManager.GetPropertyValue("CurrentObject." + PropertyName) : null; }
        protected override object GetControlValueCore() { return GetViewModelControlValue(); }
    }
    /// <summary>A property editor of a member that refers to an object, with a helper made for its type.</summary>
    public abstract class MobileObjectPropertyEditorBase : MobilePropertyEditor {
        protected ObjectEditorHelperBase helper;
        protected MobileObjectPropertyEditorBase(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
        public override void Setup(IObjectSpace objectSpace, XafApplication application) {
            base.Setup(objectSpace, application);
            helper = CreateHelper();
        }
        public ObjectEditorHelperBase Helper { get { return helper; } }
        protected abstract ObjectEditorHelperBase CreateHelper();
        protected virtual string GetDisplayMember() { return helper != null && helper.DisplayMember != null ? helper.DisplayMember.Name : null; }
        protected override void ReadViewModeValueCore() {
            var label = Control as Label;
            string displayMember = GetDisplayMember();
            if(label != null) label.Text = clientModelManager.BindToModelCheckForNull("CurrentObject." + PropertyName + (string.IsNullOrEmpty(displayMember) ? "" : "." + displayMember));
        }
    }
    /// <summary>The row of a mobile list: one property editor per visible column, bound to the row's data ($data).</summary>
    public class ListRowViewItem : ViewItem, IClientModelAware, IComplexViewItem, ISupportLocalizationCustomization {
        readonly IModelListView model;
        readonly List<MobilePropertyEditor> editors = new List<MobilePropertyEditor>();
        ClientModelManager clientModelManager;
        public ListRowViewItem(IModelListView model, Type objectType) : base(objectType, "ListRowViewItem") { this.model = model; }
        public ClientModelManager ClientModelManager { get { return clientModelManager; } }
        public IList<MobilePropertyEditor> Editors { get { return editors; } }
        /// <summary>The row's items (its column editors).</summary>
        public ViewItemsCollection Items { get { var items = new ViewItemsCollection(); items.AddRange(editors); return items; } }
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        public void Setup(ClientModelManager clientModelManager) {
            this.clientModelManager = clientModelManager;
            foreach(MobilePropertyEditor editor in editors) editor.Setup(clientModelManager);
        }
        public void Setup(IObjectSpace objectSpace, XafApplication application) {
            editors.Clear();
            if(model == null || application == null) return;
            foreach(IModelColumn column in model.Columns.GetVisibleColumns()) {
                var editor = application.EditorFactory.CreateDetailViewEditor(false, column, ObjectType, application, objectSpace) as MobilePropertyEditor;
                if(editor == null) continue;
                var localizable = editor as ISupportLocalizationCustomization;
                if(localizable != null) localizable.CustomizeLocalizedValue += (s, e) => { if(CustomizeLocalizedValue != null) CustomizeLocalizedValue(this, e); };
                if(clientModelManager != null) editor.Setup(clientModelManager);
                editors.Add(editor);
            }
        }
        /// <summary>A vertical panel of the columns' controls.</summary>
        protected override object CreateControlCore() {
            var panel = new StackPanel { Components = new List<Component>() };
            foreach(MobilePropertyEditor editor in editors) {
                editor.CreateControl();
                var component = editor.Control as Component;
                if(component != null) panel.Components.Add(component);
            }
            return panel;
        }
    }
    /// <summary>The client model of a list's rows: paths are read from the row's data.</summary>
    public class ListDataManager : ClientModelManager {
        public ListDataManager(string rootName) : base(rootName) { }
    }
    /// <summary>The context menu of a mobile list: the record-edit actions of the list's window as commands on a row.</summary>
    public class ListComponentContextMenu : IContextMenuTemplate {
        readonly List<ActionBase> actions = new List<ActionBase>();
        ClientModelManager clientModelManager;
        public MobileApplication Application { get; set; }
        public ClientModelManager ClientModelManager { get { return clientModelManager; } }
        public void Setup(ClientModelManager clientModelManager) { this.clientModelManager = clientModelManager; }
        public void CreateActionItems(IFrameTemplate parent, ListView context, ICollection<IActionContainer> contextContainers) {
            actions.Clear();
            foreach(IActionContainer container in contextContainers) actions.AddRange(container.Actions);
        }
        public void BeginUpdate() { }
        public void EndUpdate() { }
        /// <summary>One menu item per active action, run on the held row.</summary>
        public void CreateControls(List list) {
            var items = new List<object>();
            foreach(ActionBase action in actions.Where(a => a.Active.ResultValue)) {
                items.Add(new Dictionary<string, object> { { "text", action.Caption }, { "actionId", action.Id } });
            }
            list["menuItems"] = items;
        }
    }
}

namespace DevExpress.ExpressApp.Mobile {
    public class CustomizeApplicationConfigEventArgs : EventArgs {
        public ApplicationConfig ApplicationConfig { get; set; }
    }
    public class CustomizePhoneGapConfigEventArgs : EventArgs {
        public XDocument PhoneGapConfig { get; set; }
    }
    public class CustomizeMobileResourcesReadersListEventArgs : EventArgs {
        public List<IMobileResourcesReader> ResourcesReaders { get; set; }
    }
    public class ModifyMobileResourceEventArgs : EventArgs {
        public string Name { get; set; }
        public byte[] Contents { get; set; }
    }
    public class ResourcesHandlerFileDownloaderMappingsEventArgs : EventArgs {
        public Dictionary<string, string> Mappings { get; set; }
    }
    /// <summary>Logon parameters kept between requests (in memory under the application's name; the client keeps them in its cookies).</summary>
    public class SettingsStorageOnCookies : SettingsStorage {
        public SettingsStorageOnCookies(string applicationName) { ApplicationName = applicationName; }
        public string ApplicationName { get; private set; }
    }
    /// <summary>The logon controller of the mobile logon window.</summary>
    public class MobileLogonController : Security.LogonController { }
    public static class DictionaryHelper {
        public static T TryGetValue<T>(IDictionary<string, object> dictionary, string key) {
            object value;
            return dictionary != null && dictionary.TryGetValue(key, out value) && value is T ? (T)value : default(T);
        }
        /// <summary>Takes the value out of the dictionary (removing the key).</summary>
        public static T TryExtractValue<T>(IDictionary<string, object> dictionary, string key) {
            T value = TryGetValue<T>(dictionary, key);
            if(dictionary != null) dictionary.Remove(key);
            return value;
        }
    }
    /// <summary>Images named in the model, sent to the client as data URLs of the image files beside the program (Images/NAME.png).</summary>
    public static class ImageHelper {
        public static string GetImageBase64(string imageName) {
            if(string.IsNullOrEmpty(imageName)) return null;
            string path = System.IO.Path.Combine(PathHelper.GetApplicationFolder(), "Images", imageName + ".png");
            return System.IO.File.Exists(path) ? "data:image/png;base64," + Convert.ToBase64String(System.IO.File.ReadAllBytes(path)) : null;
        }
    }
}

namespace DevExpress.ExpressApp.Mobile.Tracing {
    /// <summary>The mobile platform's trace: the framework's trace, with the last entries kept for error reports.</summary>
    public static class Tracer {
        static readonly LinkedList<string> lastEntries = new LinkedList<string>();
        static void Keep(string text) {
            lock(lastEntries) {
                lastEntries.AddLast(DateTime.Now.ToString("HH:mm:ss.fff", CultureInfo.InvariantCulture) + " " + text);
                while(lastEntries.Count > 100) lastEntries.RemoveFirst();
            }
        }
        public static void LogText(string text) { Keep(text); Persistent.Base.Tracing.Tracer.LogText(text); }
        public static void LogText(string format, params object[] args) { LogText(string.Format(format, args)); }
        public static void LogError(Exception exception) { Keep(exception.Message); Persistent.Base.Tracing.Tracer.LogError(exception); }
        public static void LogError(string text) { Keep(text); Persistent.Base.Tracing.Tracer.LogWarning("{0}", text); }
        public static void LogError(string format, params object[] args) { LogError(string.Format(format, args)); }
        public static string GetLastEntriesAsString() { lock(lastEntries) return string.Join(Environment.NewLine, lastEntries); }
    }
}

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    /// <summary>A list view's row layout: the elements of one row.</summary>
    public interface IModelListViewRowLayout : IModelNode, IModelList<IModelViewLayoutElement> { }
    /// <summary>Offers the data access modes that the mobile platform supports.</summary>
    public class DataAccessModeConverter : EnumConverter {
        public DataAccessModeConverter() : base(typeof(CollectionSourceDataAccessMode)) { }
        public override StandardValuesCollection GetStandardValues(ITypeDescriptorContext context) {
            return new StandardValuesCollection(new[] { CollectionSourceDataAccessMode.Client, CollectionSourceDataAccessMode.Server });
        }
    }
    /// <summary>Turns criteria into the client's filter expressions.</summary>
    public static class MobileFilterController {
        public static CriteriaOperator CombineCriteria(CriteriaOperator[] criteria) {
            CriteriaOperator result = null;
            foreach(CriteriaOperator c in criteria.Where(c => !ReferenceEquals(c, null))) result = ReferenceEquals(result, null) ? c : CriteriaOperator.And(result, c);
            return result;
        }
        /// <summary>Stores the criteria text as the data source's filter property and binds to it.</summary>
        public static string BindToCriteria(CriteriaOperator criteria, string sourceId, ClientModelManager clientModelManager, Type objectType) {
            string name = sourceId + "Filter";
            clientModelManager.RegisterProperty(name);
            return clientModelManager.BindToModel(name, ReferenceEquals(criteria, null) ? null : criteria.ToString());
        }
    }
}

namespace DevExpress.ExpressApp.Mobile.MobileModel {
    /// <summary>A data store whose objects are offered by a lookup of a property.</summary>
    public class LookupDataStore : ODataStore {
        [Newtonsoft.Json.JsonProperty(PropertyName = "propertyName")]
        public string PropertyName { get; set; }
        [Newtonsoft.Json.JsonProperty(PropertyName = "mainStoreId")]
        public string MainStoreId { get; set; }
        [Newtonsoft.Json.JsonProperty(PropertyName = "dataSourcePropertyIsNullMode")]
        public DevExpress.Persistent.Base.DataSourcePropertyIsNullMode DataSourcePropertyIsNullMode { get; set; }
        [Newtonsoft.Json.JsonProperty(PropertyName = "dataSourcePropertyIsNullCriteria", NullValueHandling = Newtonsoft.Json.NullValueHandling.Ignore)]
        public string DataSourcePropertyIsNullCriteria { get; set; }
    }
}

namespace DevExpress.ExpressApp.Mobile.ModelAdapter {
    /// <summary>Builds the client application's config: the title, one view config per window the application made, and the global model's properties.</summary>
    public class MobileModelBuilder {
        readonly MobileApplication application;
        public MobileModelBuilder(MobileApplication application) { this.application = application; }
        public ApplicationConfig Build(string serviceUrl) {
            var config = new ApplicationConfig();
            config.Title = application.Model != null ? application.Model.Title : application.ApplicationName;
            if(application.MainWindow == null) application.CreateMainWindow();
            foreach(MobileWindow window in application.ShowViewStrategy.Windows) {
                window.CreateControls();
                var viewConfig = window.Template as ViewConfig;
                if(viewConfig != null && !config.Views.Contains(viewConfig)) config.Views.Add(viewConfig);
            }
            config.Model.AddRange(application.GlobalModelManager.Properties.Values);
            return config;
        }
    }
}
