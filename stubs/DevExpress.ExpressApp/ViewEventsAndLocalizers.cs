// Stand-in for the outside framework's members that the Win and Web modules 012, 013 and 056 use (added beside the core stand-in): localizer types of modules, the detail-view-created hook, current-object and selection events of views, object creation in the new-dashboard controller, the list view's edit action and key text of objects.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Resources;
using System.Xml;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;

namespace DevExpress.ExpressApp {
    public partial class ModuleBase {
        /// <summary>The localizer classes of the module that the application's localization sets up; none by default.</summary>
        public virtual ICollection<Type> GetXafResourceLocalizerTypes() { return Type.EmptyTypes; }
    }
    public class DetailViewCreatedEventArgs : EventArgs {
        public DetailViewCreatedEventArgs(DetailView view) { View = view; }
        public DetailView View { get; private set; }
    }
    public partial class XafApplication {
        /// <summary>Raised for each detail view the application makes, before it is shown.</summary>
        public event EventHandler<DetailViewCreatedEventArgs> DetailViewCreated;
        protected virtual void OnDetailViewCreated(DetailView view) { if(DetailViewCreated != null) DetailViewCreated(this, new DetailViewCreatedEventArgs(view)); }
        /// <summary>The id of the object's default detail view when a module names one (a dashboard record's is the dashboard viewer's view); null for the class's own.</summary>
        protected virtual string GetDefaultDetailViewId(object obj) { return obj is Dashboards.IDashboardData ? Dashboards.DashboardViewIds.ViewerDetailView : null; }
        /// <summary>A detail view with the given id over the object (a new object of the id's class when obj is null is not made here: obj is required).</summary>
        public DetailView CreateDetailView(IObjectSpace objectSpace, string detailViewId, bool isRoot, object obj) {
            var view = new DetailView(detailViewId, objectSpace, obj);
            view.Application = this;
            view.IsRoot = isRoot;
            view.Model = FindModelView(detailViewId);
            OnDetailViewCreated(view);
            return view;
        }
    }
    public abstract partial class View {
        public event EventHandler CurrentObjectChanged;
        public event EventHandler SelectionChanged;
        /// <summary>The objects the user picked: the current object, if there is one.</summary>
        public virtual IList SelectedObjects { get { return CurrentObject != null ? new[] { CurrentObject } : new object[0]; } }
        protected virtual void OnCurrentObjectChanged() {
            if(CurrentObjectChanged != null) CurrentObjectChanged(this, EventArgs.Empty);
            OnSelectionChanged();
        }
        protected void OnSelectionChanged() { if(SelectionChanged != null) SelectionChanged(this, EventArgs.Empty); }
        /// <summary>Raised before the view's controls are dropped (BreakLinksToControls).</summary>
        public event EventHandler ControlsDestroying;
        protected void OnControlsDestroying() { if(ControlsDestroying != null) ControlsDestroying(this, EventArgs.Empty); }
        /// <summary>Raised when the window that shows the view has closed.</summary>
        public event EventHandler Closed;
        internal void RaiseClosed() { if(Closed != null) Closed(this, EventArgs.Empty); }
    }
    public partial class ViewController {
        /// <summary>Called before the view's controls are dropped.</summary>
        protected virtual void OnViewControlsDestroying() { }
        void View_ControlsDestroying(object sender, EventArgs e) { OnViewControlsDestroying(); }
        const string SelectionContextKey = "ByContext_SelectionDependency";
        /// <summary>Enables each action of the controller by what its selection dependency asks of the view's selected objects.</summary>
        protected void UpdateActionState() {
            int count = View != null ? View.SelectedObjects.Count : 0;
            foreach(ActionBase action in Actions) {
                bool enabled = action.SelectionDependencyType == SelectionDependencyType.RequireSingleObject ? count == 1
                    : action.SelectionDependencyType == SelectionDependencyType.RequireMultipleObjects ? count > 0 : true;
                action.Enabled[SelectionContextKey] = enabled;
            }
        }
    }
    public abstract partial class CompositeView {
        /// <summary>Tells each item first, then the view's subscribers.</summary>
        protected override void OnCurrentObjectChanged() {
            foreach(ViewItem item in Items.ToList()) item.RaiseCurrentObjectChanged();
            base.OnCurrentObjectChanged();
        }
    }
    /// <summary>A controller of object views (detail and list views of any class).</summary>
    public class ObjectViewController : ViewController<ObjectView> { }
    /// <summary>A frame inside a view item (a nested list view of a detail view).</summary>
    public class NestedFrame : Frame {
        public NestedFrame(XafApplication application, TemplateContext context, ViewItem viewItem) : base(application, context) { ViewItem = viewItem; }
        public ViewItem ViewItem { get; private set; }
    }
    public enum ConfirmationType { NeedSaveChanges, CancelChanges }
    public enum ConfirmationResult { Yes, No, Cancel }
    public partial class XafApplication {
        /// <summary>Asks the user; a platform's application shows the question. Here the ConfirmationHandler answers, and with none nothing is confirmed (No).</summary>
        public virtual ConfirmationResult AskConfirmation(ConfirmationType confirmationType) {
            return ConfirmationHandler != null ? ConfirmationHandler(confirmationType) : ConfirmationResult.No;
        }
        public Func<ConfirmationType, ConfirmationResult> ConfirmationHandler { get; set; }
    }
    public static class ObjectSpaceKeyExtensions {
        /// <summary>The object's key as invariant text (null for no object or no key).</summary>
        public static string GetKeyValueAsString(this IObjectSpace objectSpace, object obj) {
            object key = obj != null ? objectSpace.GetKeyValue(obj) : null;
            return key != null ? Convert.ToString(key, CultureInfo.InvariantCulture) : null;
        }
        /// <summary>A list of the objects of the type in the object space.</summary>
        public static IList CreateCollection(this IObjectSpace objectSpace, Type objectType) {
            return new ArrayList(objectSpace.GetObjects(objectType, null));
        }
        /// <summary>Keeps at most count objects in a collection made by CreateCollection (0: all).</summary>
        public static void SetTopReturnedObjectsCount(this IObjectSpace objectSpace, IList collection, int count) {
            if(count <= 0 || collection.IsFixedSize || collection.IsReadOnly) return;
            while(collection.Count > count) collection.RemoveAt(collection.Count - 1);
        }
        /// <summary>Whether the object space's types info knows the type as a business class.</summary>
        public static bool IsKnownType(this IObjectSpace objectSpace, Type type) {
            DC.ITypeInfo typeInfo = objectSpace.TypesInfo != null ? objectSpace.TypesInfo.FindTypeInfo(type) : null;
            return typeInfo != null && typeInfo.IsPersistent;
        }
        /// <summary>The objects of the type that meet the criteria, sorted by the sort properties in turn.</summary>
        public static IList GetObjects(this IObjectSpace objectSpace, Type type, DevExpress.Data.Filtering.CriteriaOperator criteria, IList<DevExpress.Xpo.SortProperty> sorting, bool inTransaction) {
            IEnumerable<object> objects = objectSpace.GetObjects(type, criteria).Cast<object>();
            DC.ITypeInfo typeInfo = objectSpace.TypesInfo.FindTypeInfo(type);
            IOrderedEnumerable<object> ordered = null;
            foreach(DevExpress.Xpo.SortProperty sort in sorting ?? new DevExpress.Xpo.SortProperty[0]) {
                DC.IMemberInfo member = typeInfo.FindMember(sort.PropertyName);
                if(member == null) continue;
                Func<object, object> key = o => member.GetValue(o);
                bool descending = sort.Direction == DevExpress.Xpo.DB.SortingDirection.Descending;
                ordered = ordered == null ? (descending ? objects.OrderByDescending(key) : objects.OrderBy(key)) : (descending ? ordered.ThenByDescending(key) : ordered.ThenBy(key));
            }
            return (ordered ?? objects).ToList();
        }
    }
    public class ObjectCreatingEventArgs : CancelEventArgs {
        public ObjectCreatingEventArgs(IObjectSpace objectSpace, Type objectType) { ObjectSpace = objectSpace; ObjectType = objectType; }
        public IObjectSpace ObjectSpace { get; set; }
        public Type ObjectType { get; private set; }
        /// <summary>The object made by a handler instead (then shown as the new object).</summary>
        public object NewObject { get; set; }
        /// <summary>Whether a cancelled creation disposes the object space made for it.</summary>
        public bool DisposeObjectSpaceOnCancel { get; set; }
    }
}

namespace DevExpress {
    /// <summary>The framework's names shown by design tools.</summary>
    public static class AssemblyInfo {
        public const string DXTabXafModules = "DX.18.1: XAF Modules";
    }
}

namespace DevExpress.ExpressApp.Entity { internal static class NamespaceDoc { } }

namespace DevExpress.ExpressApp.Layout {
    public partial class LayoutManager {
        /// <summary>Whether the user may change the layout at run time.</summary>
        public bool CustomizationEnabled { get; set; }
    }
}

namespace DevExpress.Persistent.Base {
    public partial class LocalizedClassInfoTypeConverter {
        /// <summary>Whether classes that are not persistent are offered too.</summary>
        public bool AllowAddNonPersistentObjects { get; set; }
        /// <summary>The classes offered: the business classes the modules registered (every registered class counts as a business class here, so AllowAddNonPersistentObjects adds none).</summary>
        public virtual List<Type> GetSourceCollection(ITypeDescriptorContext context) {
            return DevExpress.ExpressApp.XafTypesInfo.Instance.PersistentTypes.Select(t => t.Type).Where(t => t != null).Distinct().ToList();
        }
    }
    /// <summary>The predefined action containers (an action's category is the name).</summary>
    public enum PredefinedCategory { View, Edit, RecordEdit, RecordsNavigation, ObjectsCreation, Save, Export, Reports, Search, Filters, FullTextSearch, Tools, Options, Diagnostic, Appearance, PopupActions, Menu, Unspecified, RecordCaption, FileOperations, Security, Navigation, Scheduler, QuickAccess, Files, Print }
}

namespace DevExpress.ExpressApp.Actions {
    public partial class SimpleAction {
        public SimpleAction(Controller owner, string id, DevExpress.Persistent.Base.PredefinedCategory category) : this(owner, id, category.ToString()) { }
        /// <summary>An action with no controller yet: set its Id and Category, then add it to a controller's Actions.</summary>
        public SimpleAction() : this(null, null, (string)null) { }
    }
    public partial class ActionBase {
        /// <summary>Whether the action is also offered in the quick access toolbar.</summary>
        public bool QuickAccess { get; set; }
    }
    public partial class SingleChoiceAction {
        public SingleChoiceAction(Controller owner, string id, DevExpress.Persistent.Base.PredefinedCategory category) : this(owner, id, category.ToString()) { }
    }
    public partial class PopupWindowShowAction {
        public PopupWindowShowAction(Controller owner, string id, DevExpress.Persistent.Base.PredefinedCategory category) : this(owner, id, category.ToString()) { }
    }
    /// <summary>What a choice action with no items does: nothing, is disabled, or is hidden.</summary>
    public enum EmptyItemsBehavior { None, Disable, Deactivate }
    public partial class SingleChoiceAction {
        const string EmptyItemsKey = "EmptyItems";
        int updateCount;
        EmptyItemsBehavior emptyItemsBehavior;
        public EmptyItemsBehavior EmptyItemsBehavior { get { return emptyItemsBehavior; } set { emptyItemsBehavior = value; UpdateEmptyItemsState(); } }
        public void BeginUpdate() { updateCount++; }
        /// <summary>Ends a batch of item changes and applies EmptyItemsBehavior to the items there are now.</summary>
        public void EndUpdate() {
            if(updateCount > 0) updateCount--;
            if(updateCount == 0) UpdateEmptyItemsState();
        }
        void UpdateEmptyItemsState() {
            bool hasItems = Items.Count > 0;
            Active.RemoveItem(EmptyItemsKey);
            Enabled.RemoveItem(EmptyItemsKey);
            if(emptyItemsBehavior == EmptyItemsBehavior.Deactivate) Active[EmptyItemsKey] = hasItems;
            else if(emptyItemsBehavior == EmptyItemsBehavior.Disable) Enabled[EmptyItemsKey] = hasItems;
        }
    }
}

namespace DevExpress.ExpressApp.Editors {
    public partial class ViewItem {
        public event EventHandler<EventArgs> CurrentObjectChanged;
        internal void RaiseCurrentObjectChanged() { OnCurrentObjectChanged(); }
        /// <summary>Called when the view's current object changes; raises CurrentObjectChanged.</summary>
        protected virtual void OnCurrentObjectChanged() { if(CurrentObjectChanged != null) CurrentObjectChanged(this, EventArgs.Empty); }
        /// <summary>Forgets the control (only unhooks its events when unwireEventsOnly).</summary>
        public virtual void BreakLinksToControl(bool unwireEventsOnly) { }
    }
    public partial class PropertyEditor {
        bool allowEditHooked;
        public event EventHandler ControlValueChanged;
        /// <summary>The control's value changed (the user edited it).</summary>
        protected void OnControlValueChanged() { if(ControlValueChanged != null) ControlValueChanged(this, EventArgs.Empty); }
        /// <summary>Called with the value about to be written into the member.</summary>
        protected virtual void OnValueStoring(object newValue) { }
        /// <summary>Writes the control's value into the member.</summary>
        protected virtual void WriteValueCore() {
            object value = GetControlValueCore();
            OnValueStoring(value);
            PropertyValue = value;
        }
        /// <summary>Called when AllowEdit's result changes (after the control was made).</summary>
        protected virtual void OnAllowEditChanged() { }
        protected override void OnControlCreated() {
            if(!allowEditHooked) {
                allowEditHooked = true;
                AllowEdit.Changed += (s, e) => OnAllowEditChanged();
            }
            base.OnControlCreated();
        }
    }
}

namespace DevExpress.ExpressApp.Dashboards {
    public static class DashboardViewIds {
        /// <summary>The detail view of dashboard records: the dashboards module's viewer item shows the record's dashboard there.</summary>
        public const string ViewerDetailView = "DashboardViewer_DetailView";
    }
    public partial class NewDashboardController {
        /// <summary>Runs before the new dashboard object is made; setting Cancel leaves the making to the override.</summary>
        protected virtual void ProcessObjectCreating(ObjectCreatingEventArgs e) { }
    }
}

namespace DevExpress.ExpressApp.Utils {
    public partial class ImageLoader {
        /// <summary>The large (32x32) image of that name: one registered as name + "_32x32", else the image of the name.</summary>
        public ImageInfo GetLargeImageInfo(string imageName) {
            ImageInfo large = GetImageInfo(imageName + "_32x32");
            return large.Image != null ? large : GetImageInfo(imageName);
        }
    }
    /// <summary>The application's images by name: those registered with RegisterImage (no image files are bundled).</summary>
    public partial class ImageLoader {
        static readonly ImageLoader instance = new ImageLoader();
        readonly Dictionary<string, System.Drawing.Image> images = new Dictionary<string, System.Drawing.Image>();
        public static ImageLoader Instance { get { return instance; } }
        public void RegisterImage(string imageName, System.Drawing.Image image) { images[imageName] = image; }
        /// <summary>The image of that name; an ImageInfo without an image when none is registered.</summary>
        public ImageInfo GetImageInfo(string imageName) {
            System.Drawing.Image image;
            return new ImageInfo(imageName, imageName != null && images.TryGetValue(imageName, out image) ? image : null);
        }
    }
}

namespace DevExpress.ExpressApp.SystemModule {
    public partial class DialogController {
        /// <summary>The OK action; a dialog may give its own.</summary>
        protected virtual SimpleAction CreateAcceptAction() { return new SimpleAction(this, "DialogOK", "PopupActions") { Caption = "OK" }; }
    }
}

namespace DevExpress.ExpressApp.Localization {
    /// <summary>Texts of a control's resource localizer: the model's Localization group first, else the control's own text of the id (by name).</summary>
    public class ControlResourcesLocalizerLogic {
        readonly IXafResourceManagerParametersProvider owner;
        readonly ModelTextResourceManager manager;
        public ControlResourcesLocalizerLogic(IXafResourceManagerParametersProvider owner) {
            this.owner = owner;
            manager = new ModelTextResourceManager(this);
        }
        public IModelApplication ApplicationModel { get; private set; }
        public ResourceManager Manager { get { return manager; } }
        public void Setup(IModelApplication applicationNode) {
            ApplicationModel = applicationNode;
            if(owner.XafResourceManagerParameters != null) owner.XafResourceManagerParameters.ModelApplication = applicationNode;
        }
        public void Reset() { ApplicationModel = null; }
        public string GetText(string itemName) {
            IXafResourceManagerParameters parameters = owner.XafResourceManagerParameters;
            string prefix = parameters != null ? parameters.ResourceItemPrefix ?? "" : "";
            if(ApplicationModel != null && parameters != null) {
                string text = Utils.CaptionHelper.GetLocalizedText(string.Join("\\", parameters.LocalizationGroupPath), itemName);
                if(!string.IsNullOrEmpty(text) && text != itemName) return text;
            }
            string idName = itemName != null && itemName.StartsWith(prefix, StringComparison.Ordinal) ? itemName.Substring(prefix.Length) : itemName;
            var defaults = owner as DevExpress.Utils.Localization.IXtraLocalizerDefaults;
            return defaults != null ? defaults.GetDefaultString(idName) : idName;
        }
        class ModelTextResourceManager : ResourceManager {
            readonly ControlResourcesLocalizerLogic logic;
            public ModelTextResourceManager(ControlResourcesLocalizerLogic logic) { this.logic = logic; }
            public override string GetString(string name) { return logic.GetText(name); }
            public override string GetString(string name, CultureInfo culture) { return logic.GetText(name); }
        }
    }
    public partial class XafResourceManagerParameters {
        /// <summary>Parameters of a localizer whose texts are kept in the model's Localization group of that path, under names that start with the prefix.</summary>
        public XafResourceManagerParameters(string localizationGroupPath, string resourceItemPrefix, IXmlResourceLocalizer xmlResourceLocalizer)
            : this(localizationGroupPath, null, resourceItemPrefix, (Assembly)null) {
            XmlResourceLocalizer = xmlResourceLocalizer;
        }
    }
    /// <summary>Texts of a control's localizer: the model's Localization group first, else the control's own texts. A resource manager hands them out by item name.</summary>
    public class ControlXmlResourcesLocalizerLogic<T> where T : struct {
        readonly IXafResourceManagerParametersProvider owner;
        readonly Func<T, string> defaultText;
        readonly ModelTextResourceManager manager;
        /// <summary>The owner is the control's localizer; its built-in texts are the fallback (the id's name for an owner that has none).</summary>
        public ControlXmlResourcesLocalizerLogic(IXafResourceManagerParametersProvider owner) {
            this.owner = owner;
            var controlLocalizer = owner as DevExpress.Utils.Localization.XtraLocalizer<T>;
            defaultText = controlLocalizer != null ? (Func<T, string>)controlLocalizer.GetDefaultString : (id => id.ToString());
            manager = new ModelTextResourceManager(this);
        }
        public IModelApplication ApplicationModel { get; private set; }
        public ResourceManager Manager { get { return manager; } }
        public void Setup(IModelApplication applicationNode) {
            ApplicationModel = applicationNode;
            if(owner.XafResourceManagerParameters != null) owner.XafResourceManagerParameters.ModelApplication = applicationNode;
        }
        public void Reset() {
            ApplicationModel = null;
            if(owner.XafResourceManagerParameters != null) owner.XafResourceManagerParameters.ModelApplication = null;
        }
        /// <summary>The item name of an id: the parameters' prefix and the id.</summary>
        public string GetItemName(T id) { return (owner.XafResourceManagerParameters != null ? owner.XafResourceManagerParameters.ResourceItemPrefix : "") + id; }
        /// <summary>The text of an item name: the model's, when the model's group has it, else the control's own.</summary>
        public string GetText(string itemName) {
            IXafResourceManagerParameters parameters = owner.XafResourceManagerParameters;
            string prefix = parameters != null ? parameters.ResourceItemPrefix ?? "" : "";
            string idName = itemName != null && itemName.StartsWith(prefix, StringComparison.Ordinal) ? itemName.Substring(prefix.Length) : itemName;
            if(ApplicationModel != null && parameters != null) {
                string groupPath = string.Join("\\", parameters.LocalizationGroupPath);
                string text = Utils.CaptionHelper.GetLocalizedText(groupPath, itemName);
                if(!string.IsNullOrEmpty(text) && text != itemName) return text;
            }
            T id;
            return Enum.TryParse(idName, out id) ? defaultText(id) : null;
        }
        /// <summary>Every id's item name and text, as &lt;Localization&gt;&lt;LocalizationItem Name=".." Value=".."/&gt;...</summary>
        public XmlDocument GetXmlResources() {
            var document = new XmlDocument();
            XmlElement root = document.CreateElement("Localization");
            document.AppendChild(root);
            foreach(T id in Enum.GetValues(typeof(T))) {
                XmlElement item = document.CreateElement("LocalizationItem");
                string name = GetItemName(id);
                item.SetAttribute("Name", name);
                item.SetAttribute("Value", GetText(name));
                root.AppendChild(item);
            }
            return document;
        }
        class ModelTextResourceManager : ResourceManager {
            readonly ControlXmlResourcesLocalizerLogic<T> logic;
            public ModelTextResourceManager(ControlXmlResourcesLocalizerLogic<T> logic) { this.logic = logic; }
            public override string GetString(string name) { return logic.GetText(name); }
            public override string GetString(string name, CultureInfo culture) { return logic.GetText(name); }
        }
    }
}
