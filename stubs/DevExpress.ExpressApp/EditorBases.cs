// Stand-in for the outside framework's editor bases, editors factory, static items, action containers and items, frame-template factory and the system controllers that the mobile fragment 054 derives from (plain host behaviour).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Editors {
    public enum SelectionType { None, FocusedObject, MultipleSelection, Full }
    /// <summary>An item that needs the object space and the application of its view.</summary>
    public interface IComplexViewItem {
        void Setup(IObjectSpace objectSpace, XafApplication application);
    }
    public interface IComplexListEditor {
        void Setup(CollectionSourceBase collectionSource, XafApplication application);
    }
    public interface IControlOrderProvider {
        int GetIndexByObject(object obj);
        object GetObjectByIndex(int index);
        IList GetOrderedObjects();
    }
    public interface ISupportViewEditMode {
        ViewEditMode ViewEditMode { get; set; }
    }
    public interface IProtectedContentEditor {
        string ProtectedContentText { get; set; }
    }
    public class ViewItemCreatedEventArgs : EventArgs {
        public ViewItemCreatedEventArgs(ViewItem viewItem) { ViewItem = viewItem; }
        public ViewItem ViewItem { get; private set; }
    }
    /// <summary>Makes the view items of views: the editor type that the model names, else the registered editor of the member's type.</summary>
    public class EditorsFactory {
        readonly EditorDescriptorsFactory descriptors;
        public EditorsFactory(EditorDescriptorsFactory descriptors) { this.descriptors = descriptors; }
        public event EventHandler<ViewItemCreatedEventArgs> ViewItemCreated;
        /// <summary>
        /// In this stub, needProtectedContent is ignored and only member items get an editor, so
        /// other view item models give null. The framework's factory also builds protected-content
        /// editors and view items such as static text and images.
        /// </summary>
        public ViewItem CreateDetailViewEditor(bool needProtectedContent, IModelViewItem modelViewItem, Type objectType, XafApplication application, IObjectSpace objectSpace) {
            var memberItem = modelViewItem as IModelMemberViewItem;
            ViewItem result = null;
            if(memberItem != null) {
                Type editorType = memberItem.PropertyEditorType;
                if(editorType == null) {
                    IMemberInfo member = XafTypesInfo.Instance.FindTypeInfo(objectType).FindMember(memberItem.PropertyName);
                    if(member != null) editorType = descriptors.FindPropertyEditorType(member.MemberType);
                }
                if(editorType != null) result = (ViewItem)Activator.CreateInstance(editorType, objectType, memberItem);
            }
            if(result is IComplexViewItem) ((IComplexViewItem)result).Setup(objectSpace, application);
            if(result != null && ViewItemCreated != null) ViewItemCreated(this, new ViewItemCreatedEventArgs(result));
            return result;
        }
        public ListEditor CreateListEditor(IModelListView modelListView, XafApplication application, CollectionSourceBase collectionSource) {
            // In this stub, this always returns null, while the framework's factory creates the
            // list editor that the list view model names.
            return null;
        }
    }
    public partial class ViewItem {
        IModelViewItem model;
        public ViewItem(IModelViewItem model, Type objectType) : this(objectType, model.Id) { this.model = model; Caption = model.Caption; }
        public IModelViewItem Model { get { return model; } }
        public Frame Frame { get { return View != null ? View.Frame : null; } }
    }
    /// <summary>Shows and edits one member of the view's current object through a control made by the derived editor.</summary>
    public partial class PropertyEditor {
        public PropertyEditor(Type objectType, IModelMemberViewItem model) : base(model, objectType) {
            PropertyName = model.PropertyName;
            AllowEdit = new BoolList();
            AllowEdit["ByModel"] = model.AllowEdit;
            ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(objectType);
            ObjectTypeInfo = typeInfo;
            MemberInfo = typeInfo != null ? typeInfo.FindMember(model.PropertyName) : null;
            DisplayFormat = model.DisplayFormat;
            EditMask = model.EditMask;
            ImmediatePostData = model.ImmediatePostData;
        }
        public new IModelMemberViewItem Model { get { return (IModelMemberViewItem)base.Model; } }
        public ITypeInfo ObjectTypeInfo { get; private set; }
        public string DisplayFormat { get; set; }
        public string EditMask { get; set; }
        public bool ImmediatePostData { get; set; }
        public bool IsPassword { get { return Model != null && Model.IsPassword; } }
        public virtual bool CanFormatPropertyValue { get { return false; } }
        public event EventHandler ValueRead;
        public event EventHandler ValueStored;
        /// <summary>Shows the member's current value in the control.</summary>
        public void ReadValue() {
            ReadValueCore();
            if(ValueRead != null) ValueRead(this, EventArgs.Empty);
        }
        protected virtual void ReadValueCore() { }
        /// <summary>Writes the control's value into the member.</summary>
        public void WriteValue() {
            if(!AllowEdit.ResultValue || CurrentObject == null) return;
            PropertyValue = GetControlValueCore();
            if(ValueStored != null) ValueStored(this, EventArgs.Empty);
        }
        protected virtual object GetControlValueCore() { return PropertyValue; }
        public object ControlValue { get { return GetControlValueCore(); } }
        protected virtual void RefreshReadOnly() { }
        public void Refresh() { ReadValue(); RefreshReadOnly(); }
    }
    /// <summary>A property editor whose value is a collection shown in a nested list view.</summary>
    public class ListPropertyEditor : PropertyEditor, IComplexViewItem {
        public ListPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
        public XafApplication Application { get; private set; }
        public IObjectSpace ObjectSpace { get; private set; }
        public new Frame Frame { get; private set; }
        public ListView ListView { get { return Frame != null ? Frame.View as ListView : null; } }
        public void Setup(IObjectSpace objectSpace, XafApplication application) { ObjectSpace = objectSpace; Application = application; }
        protected virtual ListView CreateListView() {
            var source = Application.CreatePropertyCollectionSource(ObjectSpace, ObjectType, CurrentObject, MemberInfo, null);
            return Application.CreateListView(null, source, false);
        }
        protected virtual Frame CreateFrame(ListView listView) {
            Frame frame = Application.CreateWindow(TemplateContext.View, null, true, false);
            frame.SetView(listView);
            return frame;
        }
        /// <summary>Makes the nested list view and its frame.</summary>
        protected override object CreateControlCore() {
            ListView listView = CreateListView();
            Frame = CreateFrame(listView);
            return listView;
        }
    }
    /// <summary>Shows the view of a member that holds a single object in place (not shown by this host).</summary>
    public class DetailPropertyEditor : PropertyEditor {
        public DetailPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
    }
    /// <summary>A list editor in a view item of its own.</summary>
    public class ListEditorViewItem : ViewItem {
        public ListEditorViewItem(IModelViewItem model, Type objectType, ListEditor listEditor) : base(model, objectType) { ListEditor = listEditor; }
        public ListEditor ListEditor { get; private set; }
    }
    /// <summary>A fixed text in a view.</summary>
    public class StaticText : ViewItem {
        public StaticText(IModelStaticText model, Type objectType) : base(model, objectType) { Text = model.Text; }
        public new IModelStaticText Model { get { return (IModelStaticText)base.Model; } }
        public string Text { get; set; }
        protected virtual Color BackColor { get; set; }
        protected virtual Color FontColor { get; set; }
        protected virtual FontStyle FontStyle { get; set; }
        protected virtual void ResetBackColor() { BackColor = Color.Empty; }
        protected virtual void ResetFontColor() { FontColor = Color.Empty; }
        protected virtual void ResetFontStyle() { FontStyle = FontStyle.Regular; }
    }
    /// <summary>A fixed image in a view.</summary>
    public class StaticImage : ViewItem {
        public StaticImage(IModelStaticImage model, Type objectType) : base(model, objectType) { ImageName = model.ImageName; }
        public string ImageName { get; set; }
    }
    /// <summary>A view item that shows the actions of a container.</summary>
    public abstract class ActionContainerViewItem : ViewItem, IActionContainer {
        readonly List<ActionBase> actions = new List<ActionBase>();
        protected ActionContainerViewItem(IModelActionContainerViewItem model, Type objectType) : base(model, objectType) { }
        public virtual ReadOnlyCollection<ActionBase> Actions { get { return actions.AsReadOnly(); } }
        public abstract string ContainerId { get; set; }
        public virtual void Register(ActionBase action) { if(!actions.Contains(action)) actions.Add(action); }
        public virtual void BeginUpdate() { }
        public virtual void EndUpdate() { }
    }
    /// <summary>Helps editors of a member that refers to an object: its display member and its views.</summary>
    public abstract class ObjectEditorHelperBase {
        protected ObjectEditorHelperBase(ITypeInfo typeInfo, IModelMemberViewItem model) {
            LookupObjectTypeInfo = typeInfo;
            Model = model;
            DisplayMember = typeInfo != null ? (typeInfo.DefaultMember ?? (typeInfo.KeyMember)) : null;
        }
        public ITypeInfo LookupObjectTypeInfo { get; private set; }
        public IModelMemberViewItem Model { get; private set; }
        public IMemberInfo DisplayMember { get; protected set; }
        public string GetDisplayText(object obj, string nullText, string format) {
            if(obj == null) return nullText;
            object value = DisplayMember != null ? DisplayMember.GetValue(obj) : obj;
            return string.IsNullOrEmpty(format) ? Convert.ToString(value) : string.Format(format, value);
        }
    }
    public class ObjectEditorHelper : ObjectEditorHelperBase {
        public ObjectEditorHelper(ITypeInfo typeInfo, IModelMemberViewItem model) : base(typeInfo, model) { }
        /// <summary>A detail view of the object (a new one of the member type when none), editable when asked.</summary>
        public static DetailView CreateDetailView(XafApplication application, IObjectSpace objectSpace, object obj, Type objectType, bool isEditable, string viewId) {
            object target = obj ?? objectSpace.CreateObject(objectType);
            DetailView view = application.CreateDetailView(objectSpace, target);
            view.ViewEditMode = isEditable ? ViewEditMode.Edit : ViewEditMode.View;
            return view;
        }
    }
    /// <summary>Helps lookup editors: the list view of the objects that may be chosen.</summary>
    public class LookupEditorHelper : ObjectEditorHelperBase {
        public LookupEditorHelper(XafApplication application, IObjectSpace objectSpace, ITypeInfo lookupObjectTypeInfo, IModelMemberViewItem viewItemModel) : base(lookupObjectTypeInfo, viewItemModel) {
            Application = application;
            ObjectSpace = objectSpace;
            EditorMode = viewItemModel.LookupEditorMode;
        }
        public XafApplication Application { get; private set; }
        public IObjectSpace ObjectSpace { get; private set; }
        public Persistent.Base.LookupEditorMode EditorMode { get; set; }
        public IModelListView LookupListViewModel { get { return Application.FindModelView(Application.FindListViewId(LookupObjectTypeInfo.Type)) as IModelListView; } }
        /// <summary>
        /// In this stub, editingObject is ignored, so the list holds every object of the lookup
        /// type. The framework's helper narrows the lookup list by the member's data source
        /// settings for the object being edited.
        /// </summary>
        public ListView CreateListView(object editingObject) {
            var source = new CollectionSource(ObjectSpace, LookupObjectTypeInfo.Type);
            return Application.CreateListView(LookupListViewModel, source, false);
        }
        public ListView CreateEmptyListView(Type objectType) {
            var source = new CollectionSource(ObjectSpace, LookupObjectTypeInfo.Type);
            source.Criteria["Empty"] = CriteriaOperator.Parse("1 = 0");
            return Application.CreateListView(LookupListViewModel, source, false);
        }
        public void ReloadCollectionSource(CollectionSourceBase collectionSource, object editingObject) { collectionSource.Reload(); }
    }
    public partial class ListEditor {
        object control;
        protected ListEditor(IModelListView model) {
            Model = model;
            if(model != null && model.ModelClass != null) ObjectTypeInfo = model.ModelClass.TypeInfo;
        }
        public IModelListView Model { get; private set; }
        ITypeInfo objectTypeInfo;
        public ITypeInfo ObjectTypeInfo { get { return objectTypeInfo ?? (View != null ? View.ObjectTypeInfo : null); } private set { objectTypeInfo = value; } }
        public Type ObjectType { get { return ObjectTypeInfo != null ? ObjectTypeInfo.Type : null; } }
        public object Control { get { return control; } }
        public object DataSource { get; private set; }
        public event EventHandler SelectionChanged;
        public event EventHandler ControlsCreated;
        /// <summary>Makes the editor's control and gives it the data source.</summary>
        public object CreateControls() {
            control = CreateControlsCore();
            if(DataSource != null) AssignDataSourceToControl(DataSource);
            if(ControlsCreated != null) ControlsCreated(this, EventArgs.Empty);
            return control;
        }
        protected virtual object CreateControlsCore() { return null; }
        public void SetDataSource(object dataSource) {
            DataSource = dataSource;
            if(control != null) AssignDataSourceToControl(dataSource);
        }
        protected virtual void AssignDataSourceToControl(object dataSource) { }
        public virtual IList GetSelectedObjects() { return View != null ? View.SelectedObjects : new object[0]; }
        public virtual void Refresh() { }
        public virtual SelectionType SelectionType { get { return SelectionType.FocusedObject; } }
        public virtual IContextMenuTemplate ContextMenuTemplate { get { return null; } }
        protected void OnSelectionChanged() { if(SelectionChanged != null) SelectionChanged(this, EventArgs.Empty); }
    }
}

namespace DevExpress.ExpressApp.Templates {
    public interface IWindowTemplate : IFrameTemplate {
        void SetCaption(string caption);
        void SetStatus(ICollection<string> statusMessages);
        bool IsSizeable { get; set; }
    }
    public interface ILookupPopupFrameTemplate : IFrameTemplate {
        bool IsSearchEnabled { get; set; }
        void SetStartSearchString(string searchString);
        void FocusFindEditor();
    }
    public interface IContextMenuTemplate {
        void CreateActionItems(IFrameTemplate parent, ListView context, ICollection<IActionContainer> contextContainers);
        void BeginUpdate();
        void EndUpdate();
    }
    /// <summary>Makes the template of a frame for its context.</summary>
    public abstract class FrameTemplateFactoryBase {
        public IFrameTemplate CreateTemplate(TemplateContext context) {
            if(context == TemplateContext.ApplicationWindow) return CreateApplicationWindowTemplate();
            if(context == TemplateContext.LookupWindow) return CreateLookupWindowTemplate();
            if(context == TemplateContext.PopupWindow) return CreatePopupWindowTemplate();
            if(context == TemplateContext.NestedFrame) return CreateNestedFrameTemplate();
            return CreateViewTemplate();
        }
        protected abstract IFrameTemplate CreateApplicationWindowTemplate();
        protected abstract IFrameTemplate CreateLookupWindowTemplate();
        protected abstract IFrameTemplate CreateNestedFrameTemplate();
        protected abstract IFrameTemplate CreatePopupWindowTemplate();
        protected abstract IFrameTemplate CreateViewTemplate();
    }
    /// <summary>The template of a nested frame: one container per action category.</summary>
    public class NestedFrameTemplate : IFrameTemplate {
        readonly List<IActionContainer> containers = new List<IActionContainer>();
        public ICollection<IActionContainer> GetContainers() { return containers; }
        public IActionContainer DefaultContainer { get { return containers.FirstOrDefault(); } }
        public void SetView(View view) { }
    }
    /// <summary>Keeps a control in step with an action: caption, image, tool tip, enabled and visible.</summary>
    public abstract class ActionBaseItem : IDisposable {
        protected ActionBaseItem(ActionBase action) { Action = action; }
        public ActionBase Action { get; private set; }
        public void SynchronizeWithAction() {
            SetCaption(Action.Caption);
            SetToolTip(Action.ToolTip);
            SetImage(new ImageInfo(Action.ImageName, null));
            SetConfirmationMessage(Action.ConfirmationMessage);
            SetShortcut(Action.Shortcut);
            SetEnabled(Action.Enabled.ResultValue);
            SetVisible(Action.Active.ResultValue);
        }
        protected virtual void SetCaption(string caption) { }
        protected virtual void SetToolTip(string toolTip) { }
        protected virtual void SetImage(ImageInfo imageInfo) { }
        protected virtual void SetConfirmationMessage(string message) { }
        protected virtual void SetShortcut(string shortcutString) { }
        protected virtual void SetEnabled(bool enabled) { }
        protected virtual void SetVisible(bool visible) { }
        public virtual void Dispose() { }
    }
    public class ActionContainerCollection : List<IActionContainer> {
        /// <summary>Adds the container unless one with its ContainerId is there; false when not added.</summary>
        public bool TryAdd(IActionContainer container) {
            if(this.Any(c => c.ContainerId == container.ContainerId)) return false;
            Add(container);
            return true;
        }
    }
}

namespace DevExpress.ExpressApp.Templates.ActionContainers {
    /// <summary>A container that keeps the actions registered in it.</summary>
    public class SimpleActionContainer : IActionContainer, IDisposable {
        readonly List<ActionBase> actions = new List<ActionBase>();
        public SimpleActionContainer(string containerId) { ContainerId = containerId; }
        public string ContainerId { get; set; }
        public ReadOnlyCollection<ActionBase> Actions { get { return actions.AsReadOnly(); } }
        public virtual void Register(ActionBase action) { if(!actions.Contains(action)) actions.Add(action); }
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public virtual void Dispose() { actions.Clear(); }
    }
}

namespace DevExpress.ExpressApp.Actions {
    public class ItemsChangedEventArgs : EventArgs {
        public ItemsChangedEventArgs(IDictionary<object, ChoiceActionItemChangesType> changedItemsInfo) { ChangedItemsInfo = changedItemsInfo; }
        public IDictionary<object, ChoiceActionItemChangesType> ChangedItemsInfo { get; private set; }
    }
    [Flags]
    public enum ChoiceActionItemChangesType { None = 0, Add = 1, Remove = 2, Item = 4, Items = 8, ItemsAdd = 16, ItemsRemove = 32 }
    public class CustomizeControlEventArgs : EventArgs {
        public CustomizeControlEventArgs(object control) { Control = control; }
        public object Control { get; private set; }
    }
    public class ParametrizedActionExecuteEventArgs : SimpleActionExecuteEventArgs {
        public ParametrizedActionExecuteEventArgs(ActionBase action, object currentObject, object parameterCurrentValue) : base(action, currentObject) { ParameterCurrentValue = parameterCurrentValue; }
        public object ParameterCurrentValue { get; private set; }
    }
    public delegate void ParametrizedActionExecuteEventHandler(object sender, ParametrizedActionExecuteEventArgs e);
    /// <summary>An action that takes a value of ValueType from its editor.</summary>
    public class ParametrizedAction : ActionBase {
        public ParametrizedAction(Controller owner, string id, string category, Type valueType) : base(owner, id, category) { ValueType = valueType; }
        public Type ValueType { get; private set; }
        public object Value { get; set; }
        public string ShortCaption { get; set; }
        public string NullValuePrompt { get; set; }
        public bool ShowExecuteButton { get; set; } = true;
        public event ParametrizedActionExecuteEventHandler Execute;
        public void DoExecute(object value) {
            Value = value;
            var args = new ParametrizedActionExecuteEventArgs(this, CurrentObject, value);
            ExecuteCore(args, a => { if(Execute != null) Execute(this, (ParametrizedActionExecuteEventArgs)a); });
        }
    }
    public enum SingleChoiceActionItemType { ItemIsMode, ItemIsOperation }
    public partial class ChoiceActionItem {
        BoolList enabled;
        public BoolList Enabled { get { return enabled ?? (enabled = new BoolList()); } }
        public string ImageName { get; set; }
        /// <summary>The ids from the top item down to this one, joined by '/'.</summary>
        public string GetIdPath() { return ParentItem == null ? Id : ParentItem.GetIdPath() + "/" + Id; }
    }
    public partial class ActionBase {
        public XafApplication Application { get { return Controller != null ? Controller.Application : null; } }
        public Templates.ActionItemPaintStyle PaintStyle { get; set; }
        /// <summary>The confirmation message with the current object's members ("{Name}") in place.</summary>
        public string GetFormattedConfirmationMessage() {
            if(string.IsNullOrEmpty(ConfirmationMessage)) return ConfirmationMessage;
            object current = CurrentObject;
            return current == null ? ConfirmationMessage : string.Format(new Persistent.Base.ObjectFormatter(), ConfirmationMessage, current);
        }
        public string ConfirmationMessage { get; set; }
        public string Shortcut { get; set; }
        public event EventHandler<CustomizeControlEventArgs> CustomizeControl;
        /// <summary>Lets subscribers change the control that shows the action.</summary>
        public void RaiseCustomizeControl(object control) { if(CustomizeControl != null) CustomizeControl(this, new CustomizeControlEventArgs(control)); }
    }
    public partial class SingleChoiceAction {
        public event EventHandler<ItemsChangedEventArgs> ItemsChanged;
        public SingleChoiceActionItemType ItemType { get; set; }
        /// <summary>Whether an item has items of its own.</summary>
        public bool IsHierarchical() { return Items.Any(i => i.Items.Count > 0); }
        /// <summary>The current object the items act on.</summary>
        public object SelectionContext { get { return CurrentObject; } }
        /// <summary>The item at a path of ids separated by '/'.</summary>
        public ChoiceActionItem FindItemByIdPath(string idPath) {
            ChoiceActionItemCollection items = Items;
            ChoiceActionItem item = null;
            foreach(string id in (idPath ?? "").Split('/')) {
                item = items.FindItemByID(id);
                if(item == null) return null;
                items = item.Items;
            }
            return item;
        }
        protected void RaiseItemsChanged(IDictionary<object, ChoiceActionItemChangesType> info) { if(ItemsChanged != null) ItemsChanged(this, new ItemsChangedEventArgs(info)); }
    }
    /// <summary>Finds the item a single-choice action runs when no item is chosen: the first active one, depth first.</summary>
    public class SingleChoiceActionHelper {
        readonly SingleChoiceAction action;
        public SingleChoiceActionHelper(SingleChoiceAction action) { this.action = action; }
        public ChoiceActionItem FindDefaultItem() { return FindFirstActive(action.Items); }
        static ChoiceActionItem FindFirstActive(ChoiceActionItemCollection items) {
            foreach(ChoiceActionItem item in items) {
                if(!item.Active.ResultValue) continue;
                if(item.Items.Count == 0) return item;
                ChoiceActionItem child = FindFirstActive(item.Items);
                if(child != null) return child;
            }
            return null;
        }
    }
}

namespace DevExpress.ExpressApp {
    public class ObjectChangedEventArgs : EventArgs {
        public ObjectChangedEventArgs(object obj, string propertyName, object oldValue, object newValue) { Object = obj; PropertyName = propertyName; OldValue = oldValue; NewValue = newValue; }
        public object Object { get; private set; }
        public string PropertyName { get; private set; }
        public object OldValue { get; private set; }
        public object NewValue { get; private set; }
    }
    public class ObjectManipulatingEventArgs : EventArgs {
        public ObjectManipulatingEventArgs(object obj) { Object = obj; }
        public object Object { get; private set; }
    }
}

namespace DevExpress.ExpressApp.Editors {
    public enum ViewItemVisibility { Show, Hide, ShowEmptySpace }
    /// <summary>An item whose visibility the appearance rules change.</summary>
    public interface IAppearanceVisibility {
        ViewItemVisibility Visibility { get; set; }
        void ResetVisibility();
    }
    public partial class PropertyEditor : IAppearanceVisibility {
        ViewItemVisibility visibility = ViewItemVisibility.Show;
        public event EventHandler VisibilityChanged;
        public ViewItemVisibility Visibility {
            get { return visibility; }
            set {
                if(visibility == value) return;
                visibility = value;
                if(VisibilityChanged != null) VisibilityChanged(this, EventArgs.Empty);
            }
        }
        public void ResetVisibility() { Visibility = ViewItemVisibility.Show; }
    }
}

namespace DevExpress.ExpressApp.Layout {
    public class MarkRequiredFieldCaptionEventArgs : EventArgs {
        public MarkRequiredFieldCaptionEventArgs(ViewItem viewItem, bool needMarkRequiredField) {
            ViewItem = viewItem;
            NeedMarkRequiredField = needMarkRequiredField;
            RequiredFieldMark = "*";
        }
        public ViewItem ViewItem { get; private set; }
        public bool NeedMarkRequiredField { get; set; }
        public string RequiredFieldMark { get; set; }
    }
    public partial class LayoutManager {
        public event EventHandler<MarkRequiredFieldCaptionEventArgs> MarkRequiredFieldCaption;
        public event EventHandler LayoutCreated;
        public string CaptionColon { get; set; } = ":";
        protected virtual void OnMarkRequiredFieldCaption(MarkRequiredFieldCaptionEventArgs args) { if(MarkRequiredFieldCaption != null) MarkRequiredFieldCaption(this, args); }
        protected virtual void OnLayoutCreated() { if(LayoutCreated != null) LayoutCreated(this, EventArgs.Empty); }
        /// <summary>Reads the layout's options (nothing beyond the defaults here).</summary>
        protected virtual void InitializeLayoutOptions(IModelViewLayout layoutModel) { }
        /// <summary>The item's caption with the colon and, when asked, the required-field mark.</summary>
        protected string BuildItemCaption(ViewItem viewItem, bool needMarkRequiredField, string requiredFieldMark) {
            string caption = EnsureCaptionColon(CustomizeItemCaption(viewItem));
            return needMarkRequiredField ? caption + requiredFieldMark : caption;
        }
        protected string EnsureCaptionColon(string caption) {
            if(string.IsNullOrEmpty(caption) || string.IsNullOrEmpty(CaptionColon) || caption.EndsWith(CaptionColon)) return caption;
            return caption + CaptionColon;
        }
    }
}

namespace DevExpress.ExpressApp.Utils {
    public partial class ImageInfo {
        public static readonly ImageInfo Empty = new ImageInfo(null, null);
        public ImageInfo(string imageName, Image image) { ImageName = imageName; Image = image; }
        public string ImageName { get; private set; }
        public Image Image { get; private set; }
        public bool IsEmpty { get { return Image == null && string.IsNullOrEmpty(ImageUrl); } }
    }
}
